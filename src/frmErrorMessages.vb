''' <summary>
''' A message dialog that shows a header and message text, with either one Okay button or an
''' Accept/Cancel pair depending on its mode. Callers call setUp before showing it, then read
''' ChangesAccepted, which is False in information-only mode whichever button was pressed.
''' </summary>
Public Class frmErrorMessages

    Public Enum eFormMode
        InformationOnly = 0
        AcceptRejectChanges = 1
    End Enum

    Private b_changesAccepted As Boolean
    Private e_mode As eFormMode

    Public ReadOnly Property ChangesAccepted As Boolean
        Get
            If e_mode = eFormMode.InformationOnly Then
                Return False
            End If
            Return b_changesAccepted
        End Get
    End Property

    Public Property FormMode As eFormMode
        Get
            Return e_mode
        End Get
        Set(value As eFormMode)
            ' Only the stored mode changes here, not the button captions or visibility, which only
            ' setUp sets.
            e_mode = value
        End Set
    End Property

    Public Sub setUp(ByVal headerText As String, ByVal msgs As String, formMode As eFormMode)
        LabelHeader.Text = headerText
        txtMessages.Text = msgs
        e_mode = formMode
        Select Case e_mode
            Case eFormMode.AcceptRejectChanges
                btnAccept.Text = "Accept Changes"
                btnAccept.Visible = True
                btnCancel.Text = "Cancel"
            Case eFormMode.InformationOnly
                btnAccept.Visible = False
                btnCancel.Text = "Okay"
        End Select
    End Sub

    Private Sub btnAccept_Click(sender As Object, e As EventArgs) Handles btnAccept.Click
        b_changesAccepted = True
        endDialog()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' The flag is cleared, not left alone, so a form reused after an earlier Accept still
        ' reports a rejection.
        b_changesAccepted = False
        endDialog()
    End Sub

    ''' <summary>
    ''' Under Mono a modal form ended by Hide() leaves its owner disabled; a DialogResult ends it
    ''' hidden as well.
    ''' </summary>
    Private Sub endDialog()
        If Me.Modal Then Me.DialogResult = DialogResult.OK Else Me.Hide()
    End Sub
End Class
