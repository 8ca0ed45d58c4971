''' <summary>
''' Fills the about dialog's caption and labels from the running application's assembly information
''' when the dialog loads, and closes the dialog when OK is clicked.
''' </summary>
Public NotInheritable Class lawstAboutBox

    Private Sub theAboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The texts come from the assembly information that LAWST.vbproj sets.
        Me.Text = "About " & My.Application.Info.Title
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' Version.ToString prints the assembly version as four dot-separated numbers, such as
        ' 1.0.0.0.
        Me.LabelVersion.Text = "Version " & My.Application.Info.Version.ToString
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
