Public NotInheritable Class lawstAboutBox

    Private Sub theAboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        ' OKButton is also the CancelButton, so Escape closes too.
        Me.Close()
    End Sub

End Class
