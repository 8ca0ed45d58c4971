<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the sample game the way frmMain does: a new data manager, then parseConfigFile, from the
''' top folder that the sample's relative paths assume.
''' </summary>
Public Module SampleGame

    Public Const CONFIG As String = "tests/data/sample/sample.csv"

    Public Sub goToTopFolder()
        Dim folder As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until IO.File.Exists(IO.Path.Combine(folder.FullName, CONFIG))
            folder = folder.Parent
        Loop
        Environment.CurrentDirectory = folder.FullName
        ' The program has one main window; the windows and map controls of earlier tests would
        ' still follow each new data manager, on whatever thread a test makes it.
        GetType(clsMain).GetField("e_dataManagerCreatedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the main window as clsMain.Main does and the game through its loadFileFromCSV, as
    ''' File > Open does. The caller closes it with closeMainWindow.
    ''' </summary>
    Public Function openMainWindow(Optional ByVal configFile As String = CONFIG) As frmMain
        goToTopFolder()
        clsMain.createNewDataManager()
        clsMain.f_formMain = New frmMain
        clsMain.f_formMain.Show()
        invoke(clsMain.f_formMain, "loadFileFromCSV", IO.Path.GetFullPath(configFile))
        Return clsMain.f_formMain
    End Function

    Public Sub closeMainWindow()
        ' Closing validates the open edit control, whose writes would reach the map controls of
        ' earlier tests' windows too; the real program has one.
        If clsMain.f_formMain.currentEditControl IsNot Nothing Then clsMain.f_formMain.cleanUpEditControl(clsMain.f_formMain.currentEditControl)
        clsMain.f_formMain.Close()
        clsMain.f_formMain = Nothing
    End Sub

    ''' <summary>
    ''' parseConfigFile shows its error window modally when a file has problems; answer is
    ''' btnAccept or btnCancel for a test that expects the window, and errorText gets its text.
    ''' </summary>
    Public Function openGame(Optional ByVal configFile As String = CONFIG, Optional ByVal answer As String = Nothing, Optional ByRef errorText As String = Nothing) As clsDataManager
        goToTopFolder()
        clsMain.createNewDataManager()
        Dim parsed As Boolean
        ' Mono follows the backslashes of the <game>_OUTPUT\ folder that the parser makes only in a
        ' full path; in a relative one it makes a folder named with them.
        errorText = answerErrorWindow(Sub() parsed = clsMain.dataManager.parseConfigFile(IO.Path.GetFullPath(configFile)), answer)
        Assert.Equal(answer Is Nothing OrElse answer = "btnAccept", parsed)
        Return clsMain.dataManager
    End Function

    ''' <summary>
    ''' Runs a step that may open frmErrorMessages modally on a thread of its own. Without an
    ''' answer such a window fails the test; with one the test clicks it and gets back the text
    ''' that the window showed.
    ''' </summary>
    Public Function answerErrorWindow(ByVal stepToRun As Action, ByVal answer As String) As String
        Dim errorText As String = Nothing
        Dim runner As New Threading.Thread(Sub() stepToRun())
        runner.IsBackground = True
        runner.Start()
        Dim waited As New Stopwatch
        waited.Start()
        Do Until runner.Join(100)
            Assert.True(waited.ElapsedMilliseconds < 60000, "the step did not finish: " & String.Join(" | ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Text & " " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))))
            Dim errorWindow = Application.OpenForms.OfType(Of frmErrorMessages).FirstOrDefault(Function(f) f.Visible)
            If errorWindow IsNot Nothing Then
                Assert.True(answer IsNot Nothing, "the step showed the error window")
                errorWindow.Invoke(Sub()
                                       errorText = member(errorWindow, "txtMessages").Text
                                       member(errorWindow, answer).PerformClick()
                                   End Sub)
            End If
        Loop
        Return errorText
    End Function

    ''' <summary>
    ''' For a step that shows a form of type T modally on this thread: once it is shown, prepare
    ''' may change its boxes, then the button of that name or text is clicked, or with no name the
    ''' form is closed as by its close box.
    ''' </summary>
    Public Sub answerModalForm(Of T As Form)(ByVal buttonName As String, Optional ByVal prepare As Action(Of T) = Nothing)
        Dim clicker As New Timer With {.Interval = 100}
        AddHandler clicker.Tick, Sub()
                                     Dim shown = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                                     If shown Is Nothing Then Return
                                     clicker.Stop()
                                     If prepare IsNot Nothing Then prepare(shown)
                                     If buttonName Is Nothing Then shown.Close() Else descendants(shown).OfType(Of Button).First(Function(b) b.Name = buttonName OrElse b.Text = buttonName).PerformClick()
                                 End Sub
        clicker.Start()
    End Sub

    Public Function request(ByVal dm As clsDataManager, ByVal day As Integer, ByVal unit As String, ByVal supplyType As String) As ResultDataSet.SupplyRequestsRow
        Return dm.ResultDataSet.SupplyRequests.First(Function(r) r.Day = day AndAlso r.OriginatingUnit = unit AndAlso r.SupplyType = supplyType)
    End Function

    ''' <summary>
    ''' Points the configuration and every data file at a new temporary folder, as
    ''' clsDataManager.createNewGame does, so that a save does not overwrite the sample.
    ''' </summary>
    Public Function moveGameToTempFolder(ByVal dm As clsDataManager) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "lawst-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim gameName As String = dm.GameName, duration As Integer = dm.GameDuration, method = dm.SupplyAdjudicationMethod, start As Integer = dm.StartDayIndex
        dm.createNewGame(gameName, folder)
        dm.GameDuration = duration
        dm.SupplyAdjudicationMethod = method
        dm.StartDayIndex = start
        dm.OutputDirectory = folder & "/output/"
        IO.Directory.CreateDirectory(dm.OutputDirectory)
        Return dm.ConfigurationFilename
    End Function

End Module

''' <summary>
''' The forms keep their controls and handlers Friend or Private, as the designer makes them, so
''' the tests reach them by name.
''' </summary>
Public Module FormAccess

    Private Const ANY_MEMBER As Reflection.BindingFlags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static

    Public Function member(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().InvokeMember(name, ANY_MEMBER Or Reflection.BindingFlags.GetProperty Or Reflection.BindingFlags.GetField, Nothing, target, Nothing)
    End Function

    Public Function invoke(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType().InvokeMember(name, ANY_MEMBER Or Reflection.BindingFlags.InvokeMethod, Nothing, target, args)
    End Function

    Public Function descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(descendants(c)))
    End Function

    Public Function settings() As Configuration.ApplicationSettingsBase
        Return GetType(clsMain).Assembly.GetType("LAWST.My.MySettings").GetProperty("Default", ANY_MEMBER).GetValue(Nothing, Nothing)
    End Function

End Module
