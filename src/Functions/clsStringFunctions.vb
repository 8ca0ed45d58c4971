Namespace Functions
Public Class clsStringFunctions
    ''' <summary>
    ''' Returns "" when fields(index) is there and not blank. Otherwise returns the message that
    ''' the parsers add to their error text, naming the file type, the row and the field.
    ''' </summary>
    Public Shared Function verifyDataExistsInString(ByVal fileType As String, ByVal fieldName As String, ByVal lineNumber As Integer, ByVal fields() As String, ByVal index As Integer) As String
        If fields Is Nothing OrElse index >= fields.Length OrElse fields(index) Is Nothing OrElse fields(index).Trim = "" Then
            Return fileType & " defined on row " & lineNumber.ToString & " is missing the " & fieldName.Trim & " field."
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Returns "" when fields(index) is a number from minValue to maxValue inclusive. Otherwise
    ''' returns the message that the parsers add to their error text.
    ''' </summary>
    Public Shared Function verifyValidNumericValueInString(ByVal fileType As String, ByVal fieldName As String, ByVal lineNumber As Integer, ByVal fields() As String, ByVal index As Integer, ByVal minValue As Double, ByVal maxValue As Double) As String
        Dim value As Double
        Dim text As String = ""
        If fields IsNot Nothing AndAlso index < fields.Length AndAlso fields(index) IsNot Nothing Then text = fields(index).Trim
        If Not Double.TryParse(text, value) Then
            Return text & ": " & fileType & " defined on row " & lineNumber.ToString & " has a " & fieldName.Trim & " field that is not a number."
        End If
        If value < minValue OrElse value > maxValue Then
            Return text & ": " & fileType & " defined on row " & lineNumber.ToString & " has a " & fieldName.Trim & " field outside the range " & minValue.ToString & " to " & maxValue.ToString & "."
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Joins the values into one CSV row. A value holding a comma or a quote is quoted, so the
    ''' parsers' TextFieldParser reads it back as one field.
    ''' </summary>
    Public Shared Function commaSeparate(ByVal ParamArray values() As Object) As String
        Dim fields As New List(Of String)
        For Each value As Object In values
            Dim text As String = If(value Is Nothing, "", value.ToString)
            If text.Contains(",") OrElse text.Contains("""") Then text = """" & text.Replace("""", """""") & """"
            fields.Add(text)
        Next
        Return String.Join(",", fields)
    End Function

    ''' <summary>
    ''' TRUE or FALSE in any case, with surrounding spaces allowed, as the writers write them.
    ''' </summary>
    Public Shared Function isValidBooleanExpression(ByVal expression As String) As Boolean
        If expression Is Nothing Then Return False
        Dim text As String = expression.Trim.ToUpper
        Return text = "TRUE" OrElse text = "FALSE"
    End Function

    Public Shared Function evaluateBoolean(ByVal expression As String) As Boolean
        Return expression.Trim.ToUpper = "TRUE"
    End Function
End Class
End Namespace
