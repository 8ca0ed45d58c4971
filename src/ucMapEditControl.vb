Public Class ucMapEditControl

    Friend Sub setDataSources()
        ' Call this before populate, since populate looks the map up in this list.
        bs_maps.DataSource = clsMain.dataManager.Maps
    End Sub

    Public Sub populate(ByRef map As clsMap)
        bs_maps.Position = bs_maps.IndexOf(map)
    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        Using dialog As New OpenFileDialog
            dialog.Filter = "Image files|*.png;*.jpg;*.jpeg;*.bmp;*.gif|All files|*.*"
            If dialog.ShowDialog() = DialogResult.OK Then
                txtImage.Text = dialog.FileName
                txtImage.DataBindings("Text").WriteValue()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The bounds raise mapCoordinatesChanged, which redraws the map; a new image does not, so
    ''' the map is redrawn here.
    ''' </summary>
    Private Sub txtImage_Validated(sender As Object, e As System.EventArgs) Handles txtImage.Validated
        clsMain.mainForm.MapControl.redrawMap()
    End Sub

    Private Sub BindingSourceMaps_BindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.BindingCompleteEventArgs) Handles bs_maps.BindingComplete
        ' As in ucNodeEditControl, a failed write back to the map marks the box orange with the
        ' error text until a later Validated clears it.
        If Not e.BindingCompleteState = Windows.Forms.BindingCompleteState.Success And e.BindingCompleteContext = BindingCompleteContext.DataSourceUpdate Then
            Dim box As Control = e.Binding.Control
            box.BackColor = Color.Orange
            ErrorProviderMap.SetError(box, e.ErrorText)
        End If
    End Sub

    ''' <summary>
    ''' Undoes the marking done in BindingComplete, as ucNodeEditControl does.
    ''' </summary>
    Private Sub textBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSouth.Validated, txtWest.Validated, txtNorth.Validated, txtEast.Validated
        Dim box As Control = sender
        box.BackColor = SystemColors.Window
        ErrorProviderMap.SetError(box, "")
    End Sub

End Class
