''' <summary>
''' What the program keeps in My.Settings: the recent files and the preferences.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' Needs at least four names, one for each slot. It saves them so that the form, which reads
    ''' My.Settings, sees them.
    ''' </summary>
    Private Shared Sub setRecentFiles(ParamArray names() As String)
        For i = 0 To 3
            settings()("RecentConfigFilename" & (i + 1)) = names(i)
        Next
        settings().Save()
    End Sub

    Private Shared Function recentFiles() As String
        ' Reload drops any value held in memory, so the result shows what was saved, as the four
        ' slots joined by commas.
        settings().Reload()
        Return String.Join(",", Enumerable.Range(1, 4).Select(Function(i) settings()("RecentConfigFilename" & i)))
    End Function

    <Fact>
    Public Sub RecentFilesMoveToTheTopAndSurviveAReload()
        clsMain.createNewDataManager()
        Using form As New frmMain
            setRecentFiles("A", "B", "C", "D")
            ' C is already listed, so it moves to the top and A and B each shift down one; D stays
            ' fourth.
            invoke(form, "recentFile", "C")
            Assert.Equal("C,A,B,D", recentFiles())
            Assert.Equal("C", member(member(form, "Recent1ToolStripMenuItem"), "Text"))
            setRecentFiles("A", "B", "C", "D")
            ' E is new, so it goes on top, and the fourth entry, D, falls off the list.
            invoke(form, "recentFile", "E")
            Assert.Equal("E,A,B,C", recentFiles())
        End Using
    End Sub

    <Fact>
    Public Sub PreferencesStoredByOkAreTheOnesTheMapReads()
        Dim mapControl As New ucMapControl
        Dim dm = openGame()
        settings()("RiskZeroForUtilization") = 0.4
        Using dialog As New frmPreferenceDialog(dm.SupplyTypes, mapControl)
            dialog.LoadFromMapControl(mapControl)
            member(dialog, "UcBrushBuilderLand").theBrush = New SolidBrush(Color.Purple)
            member(dialog, "UcPenBuilderRoad").thePen = New Pen(Color.Red, 5)
            member(dialog, "nudBrushSize").Value = 11
            ' The risk box holds text that is not a number; the check at the end shows that the
            ' stored 0.4 stays as it was.
            member(dialog, "TextBoxRiskZero").Text = "not a number"
            invoke(dialog, "ButtonOk_Click", dialog, EventArgs.Empty)
        End Using
        settings().Reload()
        Dim newMap As New ucMapControl
        Assert.Equal(Color.Purple.ToArgb, member(newMap, "BrushLandNode").Color.ToArgb)
        Assert.Equal(Color.Red.ToArgb, member(newMap, "PenRoad").Color.ToArgb)
        Assert.Equal(5.0F, member(newMap, "PenRoad").Width)
        Assert.Equal(11, newMap.NodeSize)
        Assert.Equal(0.4, settings()("RiskZeroForUtilization"))
    End Sub

End Class
