''' <summary>
''' Shows and edits posture records through the bs_postures binding source. setDataSources must run
''' before populate, which moves the binding position to the given posture. allowEdit toggles every
''' control in TableLayoutPanel1 together.
''' </summary>
Public Class ucPostureEditControl

    Friend Sub setDataSources()
        bs_postures.DataSource = clsMain.dataManager.Postures
    End Sub

    Friend Sub populate(ByRef posture As clsPosture)
        If clsMain.dataManager.Postures Is Nothing Or posture Is Nothing Then Exit Sub
        bs_postures.Position = bs_postures.IndexOf(posture)
    End Sub

    Public Sub resetDataBindings()
        bs_postures.ResetBindings(False)
        Refresh()
    End Sub

    Private Sub txtDescription_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescription.KeyPress
        ' Pressing Enter moves focus off the description box onto the name label.
        If e.KeyChar = ChrW(Keys.Enter) Then lblName.Select()
    End Sub

    Public Sub allowEdit(ByVal val As Boolean)
        If val Then
            For Each ctrl As Control In TableLayoutPanel1.Controls
                ctrl.Enabled = True
            Next
        Else
            For Each ctrl As Control In TableLayoutPanel1.Controls
                ' In read-only mode these three controls stay enabled, so the description can
                ' still be edited.
                If ctrl.Name = "lblName" Or ctrl.Name = "txtDescription" Or ctrl.Name = "lblDescription" Then
                    ctrl.Enabled = True
                Else

                    ctrl.Enabled = False
                End If
            Next
        End If
    End Sub

End Class
