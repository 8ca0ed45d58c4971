' Probes a file by opening it: success means it is not in use, and IsFileLocked decides whether a
' failure is reported to the user.
Imports System.IO
Namespace Functions
Public Class clsFileFunctions
    Public Shared Function IsFileOpen(ByVal fileName As String) As Boolean
        Try
            Dim fs As New System.IO.FileStream(fileName, FileMode.Open)
            fs.Close()
            Return False
        Catch err As Exception
            ' Any other failure, such as a missing file, also returns True after the message.
            If TypeOf err Is IOException AndAlso IsFileLocked(err) Then
                'The file is unavailable because it is still being written to or being processed by another thread
            Else
                MsgBox("Error opening " & fileName & ": " & err.Message)
            End If
            Return True
        End Try
    End Function
    Private Shared Function IsFileLocked(ByVal exception As Exception) As Boolean
        ' Masks to the low 16 bits of the HRESULT before comparing.
        Dim errorCode As Integer = System.Runtime.InteropServices.Marshal.GetHRForException(exception) And ((1 << 16) - 1)
        Return errorCode = 32 OrElse errorCode = 33
    End Function
End Class
End Namespace
