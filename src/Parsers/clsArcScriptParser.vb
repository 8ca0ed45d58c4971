' Loads per-day arc script entries from the CSV file named by dm.ArcScriptsFilename and writes
' them into the matching arc's Script. Each data row gives an arc name, a day, a field and a
' value. The row is checked column by column, and the value is stored only when every check
' passes. Any problem adds a message to the ByRef errorMsgs text and jumps to next_record, so one
' bad row never stops the rest of the file from loading.
Option Strict On
Option Explicit On

Imports LAWST.Enumerations.clsEnumerations
Imports LAWST.Functions.clsStringFunctions

Namespace Parsers
Public Class clsArcScriptParser

    Public Sub parseArcScriptCSVFile(ByRef dm As clsDataManager,
                                     ByRef errorMsgs As String)

        Dim arc As clsArc = Nothing
        Dim arcScriptDay As Integer
        Dim row() As String
        Dim dummy As String

        ' Starts at 1 for the header and is raised before each read, so the first data row is
        ' reported as row 2.
        Dim iRow As Integer = 1
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.ArcScriptsFilename)

            ' Quoted fields may contain commas without being split.
            MyReader.HasFieldsEnclosedInQuotes = True
            MyReader.SetDelimiters(",")

            ' First line is the field  header names.  It can be skipped.
            MyReader.ReadFields()

            While Not MyReader.EndOfData
                ' The Try sits inside the loop, so an exception costs only the current row.
                Try

                    ' Get the row information
                    iRow += 1
                    row = MyReader.ReadFields

                    ' Check the number of columns for the row.
                    ' Every row has to have a minimum of 4 columns
                    If row.Count < 4 Then
                        errorMsgs &= "Arc script defined on row " & iRow.ToString & " does not have the minimum number of required fields defined.  This arc script will not be loaded." & vbNewLine & vbNewLine
                        GoTo next_record
                    End If

                    ' Column 0: Arc Name
                    dummy = verifyDataExistsInString("Arc Script", "Arc Name", iRow, row, 0)
                    If dummy <> "" Then
                        errorMsgs &= dummy & "  This arc script will not be loaded." & vbNewLine & vbNewLine
                        GoTo next_record
                    End If

                    ' The arc is found by name in dm.Arcs and reused by the field handlers below.
                    ' An unknown name skips the row before arc is touched.
                    If Not dm.Arcs.Contains(row(0)) Then
                        errorMsgs &= row(0) & ": Invalid arc name in arc script file.  This arc script will be ignored." & vbNewLine & vbNewLine
                        GoTo next_record
                    Else
                        arc = dm.Arcs(row(0))
                    End If

                    ' Column 1: Day
                    dummy = verifyDataExistsInString("Arc Script", "Day", iRow, row, 1)
                    If dummy <> "" Then
                        errorMsgs &= dummy & "  This arc script will not be loaded." & vbNewLine & vbNewLine
                        GoTo next_record
                    Else
                        ' Only a lower bound of 0 is set here. The upper limit depends on the game
                        ' duration and is checked after parsing.
                        dummy = verifyValidNumericValueInString("Arc Script", "Day", iRow, row, 1, 0, Double.PositiveInfinity)
                        If dummy <> "" Then
                            errorMsgs &= dummy & "  This arc script will not be loaded." & vbNewLine & vbNewLine
                            GoTo next_record
                        Else
                            ' Integer.Parse throws on text that is not a whole number, such as
                            ' "2.5". That exception is caught by the general handler below.
                            arcScriptDay = Integer.Parse(row(1))
                            ' Valid days run from 0 to GameDuration - 1. For example, with a
                            ' duration of 30, day 29 is kept and day 30 is rejected.
                            If arcScriptDay > (dm.GameDuration - 1) Then
                                errorMsgs &= "Arc scripted day, " & arcScriptDay.ToString & " is greater than the game duration.  This script will not be loaded and will be lost if the game is saved." & vbNewLine & vbNewLine
                                GoTo next_record
                            End If
                        End If
                    End If

                    ' Column 2: Field
                    Select Case getArcScriptFieldEnumFromString(row(2))

                        Case eArcScriptField.IS_OPEN
                            ' An invalid true/false value only adds a message and does not jump,
                            ' so nothing is written for that day.
                            If Not isValidBooleanExpression(row(3)) Then
                                errorMsgs &= row(3) & ": Invalid true/false value for arc " & arc.Name & " in the arc script file on day " & arcScriptDay.ToString & ". This arc will be set to OPEN for this day." & vbNewLine & vbNewLine
                            Else
                                arc.Script.setIsOpen(arcScriptDay, CBool(evaluateBoolean(row(3))))
                            End If

                        ' The capacity must be present and not negative before it is parsed, which
                        ' keeps Double.Parse from seeing empty or bad text.
                        Case eArcScriptField.TRAFFIC_CAPACITY
                            ' Column 3: Traffic Capacity
                            dummy = verifyDataExistsInString("Arc Script", "Traffic Capacity", iRow, row, 3)
                            If Not dummy.Equals(String.Empty) Then
                                errorMsgs &= dummy & " This arc script line will not be loaded." & vbNewLine & vbNewLine
                                GoTo next_record
                            Else
                                dummy = verifyValidNumericValueInString("Arc Script", "Traffic Capacity", iRow, row, 3, 0, Double.PositiveInfinity)
                                If Not dummy.Equals(String.Empty) Then
                                    errorMsgs &= dummy & " This arc script line will not be loaded." & vbNewLine & vbNewLine
                                    GoTo next_record
                                End If
                            End If
                            arc.Script.setTrafficLimit(arcScriptDay, Double.Parse(row(3)))

                        ' An unknown field name only adds a message. The arc and day checks have
                        ' already passed, but nothing is stored.
                        Case Else
                            errorMsgs &= row(2) & ": Invalid field in arc script file.  This field will be ignored." & vbNewLine & vbNewLine

                    End Select

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' ex.LineNumber is the parser's own line count in the file, which may differ
                    ' from iRow.
                    errorMsgs &= "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbNewLine & vbNewLine
                Catch ex As ArgumentException
                    errorMsgs &= ex.Message & vbNewLine & vbNewLine
                Catch ex As Exception
                    ' Unlike the other handlers, this message gets no blank-line separator after
                    ' it.
                    errorMsgs &= ex.Message
                End Try
' Every GoTo in the loop lands here, which ends the current row and moves on to the next read.
next_record:

            End While

        End Using

    End Sub

End Class
End Namespace
