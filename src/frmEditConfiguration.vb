' This form edits the configuration held by a clsDataManager, which it reaches through the
' bs_dataManager binding source. The bindings are set up in the constructor, but they show nothing
' until setDataSources supplies the data manager and the combo lists. The start month combo and
' day spinner share StartDayIndex through Format and Parse handlers. The browse buttons only fill
' the path text boxes. Accept writes each data file whose box points at no existing file, always
' writes the configuration, then replaces the shared dataManager, re-parses the configuration file
' and ends the dialog with OK.
Imports LAWST.Writers
Imports LAWST.Enumerations

Public Class frmEditConfiguration

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Both bindings use formatting and OnPropertyChanged, so a new selection is pushed into
        ' the data manager at once rather than when the combo loses focus.
        comboAdjMethod.DataBindings.Add("SelectedItem", bs_dataManager, "SupplyAdjudicationMethod", True, DataSourceUpdateMode.OnPropertyChanged)
        comboMeasurementSystem.DataBindings.Add("SelectedItem", bs_dataManager, "MeasurementSystem", True, DataSourceUpdateMode.OnPropertyChanged)
        ' The start month and day both show StartDayIndex. They write it when Accept validates
        ' them, each with the other box's value.
        With comboStartMonth.DataBindings.Add("SelectedItem", bs_dataManager, "StartDayIndex", True)
            ' Format turns the stored index into the text shown in the month combo. Parse rebuilds
            ' the index from the chosen month plus the spinner's current day, so a month change
            ' keeps the day already shown.
            AddHandler .Format, Sub(s, e) e.Value = Functions.clsCalendarFunctions.monthStringFromDayIndex(e.Value)
            AddHandler .Parse, Sub(s, e) e.Value = Functions.clsCalendarFunctions.dateStringToIndex(e.Value, updownStartDate.Value)
        End With
        With updownStartDate.DataBindings.Add("Value", bs_dataManager, "StartDayIndex", True)
            ' NumericUpDown.Value is a Decimal, hence the CDec. The day returned must fall within
            ' the spinner's Minimum and Maximum, or setting Value throws.
            AddHandler .Format, Sub(s, e) e.Value = CDec(Functions.clsCalendarFunctions.getDayFromIndex(e.Value))
            ' This reads comboStartMonth.Text, the text shown in the combo, rather than its bound
            ' value, so it sees a month picked but not yet written back.
            AddHandler .Parse, Sub(s, e) e.Value = Functions.clsCalendarFunctions.dateStringToIndex(comboStartMonth.Text, e.Value)
        End With
        frmMain.commitComboChoices(Me)
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Until this runs, bs_dataManager has no DataSource and the constructor's bindings have
    ''' nothing to show. The combo lists are assigned after it, and each SelectedItem binding then
    ''' selects the list item equal to the bound property.
    ''' </summary>
    Public Sub setDataSources(ByRef dm As clsDataManager)
        bs_dataManager.DataSource = dm

        ' The list items are the enum values themselves, not their names, so the bound property
        ' receives an enum value when the selection changes.
        comboAdjMethod.DataSource = [Enum].GetValues(GetType(clsEnumerations.eTransportDeliveryModel))
        comboMeasurementSystem.DataSource = [Enum].GetValues(GetType(clsEnumerations.eMeasurementSystem))
        ' The month binding's Format output has to equal one of these strings for the combo to
        ' show a selection, since SelectedItem can only take an item in this list.
        comboStartMonth.DataSource = {"JAN", "FEB", "MAR", "APR", "MAY", "JUN", "JUL", "AUG", "SEP", "OCT", "NOV", "DEC"}
    End Sub

    'Hide instead of close...////////////////////////////////////////////////
    Private Sub frmEditConfiguration_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Only a user close is turned into a hide. Other close reasons, such as application exit
        ' or Windows shutdown, are let through so the form does not block them.
        ' A modal form closed by the user is hidden, not disposed, so that close is let through.
        If e.CloseReason = CloseReason.UserClosing AndAlso Not Me.Modal Then
            ' Cancelling the close and hiding keeps this instance and its bindings alive, so it
            ' can be shown again.
            e.Cancel = True
            Me.Hide()
        End If

    End Sub


    'Probably just close the form
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        ' Nothing is written here. Edits already pushed by the OnPropertyChanged bindings stay in
        ' the data manager.
        endDialog(DialogResult.Cancel)

    End Sub

    'Make a new configuration file
    Private Sub btnAccept_Click(sender As Object, e As EventArgs) Handles btnAccept.Click

        ' ValidateChildren validates every child control. The start month and day bindings use the
        ' default OnValidation mode, so this is what writes StartDayIndex before any file is
        ' written.
        ValidateChildren()

        'if a file is missing, create it
        Dim configFilename As String
        Dim dm As clsDataManager
        ' dm keeps a reference to the current data manager, so the writers and the filename read
        ' below still use it after createNewDataManager replaces the shared one.
        dm = dataManager
        ' The path in each text box is only tested for existence. Each writer is passed dm and not
        ' the path, so where the file lands is up to the writer. A failure shows a message and
        ' carries on with the next file, so one bad writer stops neither the rest nor the reload.
        If Not IO.File.Exists(txtArcs.Text) Then
            Try
                clsArcWriter.writeArcCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing arcs file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtArcScripts.Text) Then
            Try
                clsArcScriptWriter.writeArcScriptCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing arc scripts file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtConsClasses.Text) Then
            Try
                clsConsumptionClassWriter.writeConsumptionClassCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing consumption classes file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtMaps.Text) Then
            Try
                clsMapWriter.writeMapCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing maps file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtLogNodeScripts.Text) Then
            Try
                clsLogNodeScriptWriter.writeLogNodeScriptCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing log nodes file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtNodes.Text) Then
            Try
                clsNodeWriter.writeNodeCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing nodes file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtPipelines.Text) Then
            Try
                clsPipelineWriter.writePipelineCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing pipelines file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtPipelineScripts.Text) Then
            Try
                clsPipelineScriptWriter.writePipelineScriptCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing pipeline scripts file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtPostures.Text) Then
            Try
                clsPostureWriter.writePostureCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing scripted postures file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtPriorClasses.Text) Then
            Try
                ' The misspelled method name is the one the writer class exposes here, and it must
                ' be called exactly as written.
                clsPrioritizationClassWriter.writePrioriziationClassCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing supply prioritizations file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtScriptedSorties.Text) Then
            Try
                clsScriptedSortiesWriter.writeScriptedSortieClassCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing scripted sorties file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtSupplyTypes.Text) Then
            Try
                clsSupplyTypeWriter.writeSupplyTypeCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing supply types file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtTransAssets.Text) Then
            Try
                clsTransAssetTypeWriter.writeTransportationAssetTypeCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing transportation assets file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtUnits.Text) Then
            Try
                clsUnitWriter.writeUnitCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing units file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtUnitScripts.Text) Then
            Try
                clsUnitScriptWriter.writeUnitScriptCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing unit scripts file. (" + ex.ToString + ")")
            End Try
        End If
        If Not IO.File.Exists(txtWeather.Text) Then
            Try
                clsWeatherWriter.writeWeatherCSVFile(dm)
            Catch ex As Exception
                MsgBox("Error writing weather file. (" + ex.ToString + ")")
            End Try
        End If
        ' The configuration is always written, so that the reload reads what was set here.
        Try
            ' This runs after every data file check, so it comes last among the writes. It takes
            ' no argument, so it works from state that is not passed in here.
            clsConfigurationWriter.writeConfigurationToCSV()
        Catch ex As Exception
            MsgBox("Error writing configuration file. (" + ex.ToString + ")")
        End Try
        ' The filename is read from the old data manager before it is replaced, because the new
        ' one will not carry it until it is set below.
        configFilename = dm.ConfigurationFilename

        ' createNewDataManager is called twice. With evaluates dataManager once, on entry, but the
        ' body names dataManager directly, so the filename and the parse both go to the object
        ' made by the second call.
        createNewDataManager()
        With dataManager
            createNewDataManager()
            dataManager.ConfigurationFilename = configFilename
            ' Exceptions from parseConfigFile are not caught here. If one is thrown it leaves this
            ' handler before endDialog, and the dialog stays open.
            dataManager.parseConfigFile(configFilename)
        End With

        endDialog(DialogResult.OK)
    End Sub

    ''' <summary>
    ''' Under Mono a modal form ended by Hide() leaves its owner disabled; a DialogResult ends it
    ''' hidden as well.
    ''' </summary>
    Private Sub endDialog(ByVal result As DialogResult)
        ' Cancel and Accept both end through here, so a modal and a modeless display each finish
        ' the same way for both buttons.
        If Me.Modal Then Me.DialogResult = result Else Me.Hide()
    End Sub

    Private Sub btnArcs_Click(sender As Object, e As EventArgs) Handles btnArcs.Click
        ' OpenFileDialog1 is shared by every browse button. Clearing FileName stops the dialog
        ' from opening with the file picked for a different box.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' If the dialog is cancelled, the box keeps its old path. The chosen path is not read
            ' until Accept, and then only to test whether the file exists.
            txtArcs.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnArcScripts_Click(sender As Object, e As EventArgs) Handles btnArcScripts.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtArcScripts.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnConsClasses_Click(sender As Object, e As EventArgs) Handles btnConsClasses.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtConsClasses.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnMaps_Click(sender As Object, e As EventArgs) Handles btnMaps.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtMaps.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnLogNodeScripts_Click(sender As Object, e As EventArgs) Handles btnLogNodeScripts.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtLogNodeScripts.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnNodes_Click(sender As Object, e As EventArgs) Handles btnNodes.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtNodes.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnPipelines_Click(sender As Object, e As EventArgs) Handles btnPipelines.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtPipelines.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnPipelineScripts_Click(sender As Object, e As EventArgs) Handles btnPipelineScripts.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtPipelineScripts.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' The postures box feeds the "scripted postures" check in Accept, which calls clsPostureWriter
    ''' when no file exists at this path.
    ''' </summary>
    Private Sub btnPostures_Click(sender As Object, e As EventArgs) Handles btnPostures.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtPostures.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnPriorClasses_Click(sender As Object, e As EventArgs) Handles btnPriorClasses.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtPriorClasses.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnScriptedSorties_Click(sender As Object, e As EventArgs) Handles btnScriptedSorties.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtScriptedSorties.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnSupplyTypes_Click(sender As Object, e As EventArgs) Handles btnSupplyTypes.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtSupplyTypes.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnTransAssets_Click(sender As Object, e As EventArgs) Handles btnTransAssets.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtTransAssets.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnUnits_Click(sender As Object, e As EventArgs) Handles btnUnits.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtUnits.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnUnitScripts_Click(sender As Object, e As EventArgs) Handles btnUnitScripts.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtUnitScripts.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' The weather box is the last data file checked in Accept, just before the configuration file
    ''' is written.
    ''' </summary>
    Private Sub btnWeather_Click(sender As Object, e As EventArgs) Handles btnWeather.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtWeather.Text = OpenFileDialog1.FileName
        End If
    End Sub
End Class
