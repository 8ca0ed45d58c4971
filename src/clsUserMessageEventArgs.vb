''' <summary>
''' The EventArgs object that stores messages passed from child classes to the main control so they can be displayed to the user
''' </summary>
''' <remarks></remarks>
Public Class clsUserMessageEventArgs
    Inherits EventArgs
    Private s_msg As String

    ''' <summary>
    ''' The message is fixed at construction; Message only reads it.
    ''' </summary>
    Public Sub New(ByVal message As String)

        s_msg = message

    End Sub

    Public ReadOnly Property Message() As String
        Get
            Return s_msg
        End Get
    End Property
End Class
