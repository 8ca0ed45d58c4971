' Loads units from a comma-separated file with a header row into dm.Units, one unit per row. Each
' row gives a name, description, unit type and icon file. An optional fifth field, when true,
' makes the unit a log node wrapped in clsLogNode. Rows that are too short, unnamed or duplicated
' are reported in errorMsgs and skipped. A missing icon or a bad flag only adds a message and uses
' a default.
Imports Microsoft.VisualBasic.FileIO
Imports LAWST.Functions.clsStringFunctions

Namespace Parsers
Public Class clsUnitParser

    ''' <summary>
    ''' Unlike the other parsers, this is an instance method, though it uses no instance state.
    ''' </summary>
    Public Sub parseUnitCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)
        Dim theError As String
        Dim curUnit As clsUnit = Nothing
        Dim curLogNode As clsLogNode = Nothing
        Dim curRow As String()
        Dim isLogNode As Boolean
        Dim rowIndex As Integer = 1

        Using aParser As New FileIO.TextFieldParser(dm.UnitsFilename)
            aParser.HasFieldsEnclosedInQuotes = True
            aParser.SetDelimiters(",")
            aParser.ReadFields() 'This first row is a header.

            Do While Not aParser.EndOfData
                Try
                    rowIndex += 1
                    curRow = aParser.ReadFields()
                    If curRow.Count < 4 Then
                        errorMsgs &= "Unit defined on row " & rowIndex.ToString & " does not have the minimum number of required fields defined.  This unit will not be loaded." & vbNewLine & vbNewLine
                        GoTo Proceed
                    End If
                    Dim theString As String
                    ' The unit is built before its name is checked. A rejected row simply discards
                    ' it.
                    curUnit = New clsUnit(dm.GameDuration)
                    theString = verifyDataExistsInString("Unit", "Name", rowIndex, curRow, 0)

                    If theString <> "" Then
                        errorMsgs &= theString & "  This unit will not be loaded." & vbNewLine & vbNewLine
                        GoTo Proceed
                    Else
                        curUnit.Name = curRow(0)
                    End If

                    ' Duplicates are detected by name against units already added, so the first
                    ' row with a given name wins and later rows are skipped.
                    If dm.Units.Contains(curRow(0)) Then
                        errorMsgs &= curUnit.Name & ": Unit duplicately defined.  Only first unit will be loaded." & vbNewLine & vbNewLine
                        GoTo Proceed
                    End If

                    If Not curRow(1) Is Nothing Then curUnit.Description = curRow(1)
                    If Not curRow(2) Is Nothing Then curUnit.TypeUnit = curRow(2)

                    theString = verifyDataExistsInString("Unit", "Image File Name", rowIndex, curRow, 3)
                    If theString <> "" Then
                        errorMsgs &= theString & " Invalid image file name.  Unit will be shown with default icon [?]." & vbNewLine & vbNewLine
                    Else
                        ' File.Exists resolves a relative path against the process's current
                        ' directory, so the same entry can pass or fail depending on where the
                        ' program is started.
                        If Not System.IO.File.Exists(curRow(3)) Then
                            errorMsgs &= curRow(3) & ": Invalid image file name.  Unit will be shown with default icon [?]." & vbNewLine & vbNewLine
                        Else
                            curUnit.IconFilename = curRow(3)
                        End If
                    End If

                    'check whether boolean expression is valid.
                    If curRow.Count < 5 Then
                        ' A row with only four fields describes a plain unit.
                        isLogNode = False
                    ElseIf Not isValidBooleanExpression(curRow(4)) Then
                        errorMsgs &= curRow(4).ToString & ": Invalid boolean expression for unit " & curUnit.Name & " for isLogNode flag.  This will be set to FALSE." & vbNewLine & vbNewLine
                        isLogNode = False
                    Else
                        isLogNode = evaluateBoolean(curRow(4))
                    End If
                    ' A log node is created from the checked unit and added in its place, so
                    ' dm.Units receives either the plain unit or the wrapper, never both.
                    If isLogNode Then
                        curLogNode = New clsLogNode(curUnit)
                        dm.Units.Add(curLogNode)
                    Else
                        dm.Units.Add(curUnit)
                    End If

                Catch ex As MalformedLineException
                    errorMsgs &= "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbNewLine & vbNewLine
                Catch ex As ArgumentException
                    errorMsgs &= ex.Message & vbNewLine & vbNewLine
                Catch ex As Exception
                    ' Unlike the other messages, this one is appended without trailing blank
                    ' lines.
                    errorMsgs &= ex.Message
                End Try
Proceed:
            Loop
        End Using
    End Sub

End Class
End Namespace
