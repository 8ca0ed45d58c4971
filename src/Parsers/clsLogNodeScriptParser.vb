' Applies scripted changes from the log node scripts CSV to the scripts of log nodes already held
' by the data manager. Each row names a node, a starting day and a field, and the field chooses
' which setter on that node's script is called. Storage capacity, daily distribution and
' transportation asset quantities take a supply or asset type plus a quantity. They are written
' for every day from the given day to the last day of the game. The isOpen override is written for
' the given day only. Rows are applied in file order, so a later row for the same node and type
' overwrites the days it shares with an earlier one, and each problem is appended to errorMsgs
' while the offending row is skipped.
Imports LAWST.Functions.clsStringFunctions
Imports LAWST.Enumerations.clsEnumerations

Namespace Parsers
Public Class clsLogNodeScriptParser

    ''' <summary>
    ''' Method to read and parse the log node scripts file.
    ''' </summary>
    ''' <param name="dm">Data manager reference</param>
    ''' <param name="errorMsgs">A return string containing what, if any, warning errors were encountered when parsing the log node scripts.</param>
    ''' <remarks></remarks>
    Public Sub parseLogNodeScriptCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)
        Dim day As Integer
        Dim line() As String
        Dim i As Integer
        Dim ln As clsLogNode = Nothing
        Dim msg As String
        Dim lnscript As clsLogNodeScript = Nothing
        Dim st As clsSupplyType = Nothing
        ' Row counter for messages; the header is row 1, so the first data row is reported as row
        ' 2.
        Dim x As Integer = 1
        Dim evalOk As Boolean

        ' Open the file to read from.
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.LogNodeScriptsFilename)
            MyReader.HasFieldsEnclosedInQuotes = True
            MyReader.SetDelimiters(",")

            'Skip the line containing the field names/column heads
            line = MyReader.ReadFields()

            While Not MyReader.EndOfData
                Try
                    x = x + 1
                    line = MyReader.ReadFields()

                    ' Four fields (node name, day, field and value) are the minimum for every
                    ' field type; the types that also need a quantity check for a fifth below.
                    If line.Count < 4 Then
                        errorMsgs &= "Log node script defined on row " & x.ToString & " does not have the minimum number of required fields defined.  This log node script will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    'Log Node Name should already have been loaded because the script file
                    'should be the last input file given by the user

                    'Log Node Name
                    msg = verifyDataExistsInString("Log Node Script", "Log Node Name", x, line, 0)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This log node script will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    ' An unknown node name skips the whole row.
                    If Not (dm.LogNodes.Contains(line(0))) Then
                        errorMsgs &= (line(0) & ": Invalid log node name in log node script file.  This field will be ignored." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    ln = dm.LogNodes(line(0))
                    ' Every setter below is called on the script held by this node.
                    lnscript = ln.LogNodeScript

                    'Day
                    msg = verifyDataExistsInString("Log Node Script", "Day", x, line, 1)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This log node script will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    ' The day is checked against bounds 0 and Double.PositiveInfinity; the real
                    ' upper limit comes from the game duration test that follows.
                    msg = verifyValidNumericValueInString("Log Node Script", "Day", x, line, 1, 0, Double.PositiveInfinity)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This log node script will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    ' Integer.Parse takes only whole-number text, so a day holding a fraction
                    ' throws here and is reported by the general catch at the end of the loop.
                    day = Integer.Parse(line(1))
                    ' Valid days run from 0 to GameDuration - 1; with a duration of 30, day 29 is
                    ' the last accepted and day 30 is rejected.
                    If day > dm.GameDuration - 1 Then
                        errorMsgs &= ("Log node scripted day, " & day.ToString & " is greater than the game duration.  This script will not be loaded and will be lost if the game is saved." & vbNewLine & vbNewLine)
                        Continue While
                    End If

                    'Determine field to set
                    Select Case getLogNodeScriptFieldEnumFromString(line(2))

                        Case eLogNodeScriptField.MAX_STORAGE_CAP_BY_SUPPLY
                            ' This field type needs a fifth column for the quantity, so the count
                            ' is checked again here.
                            If line.Count < 5 Then
                                errorMsgs &= "Log node script defined on row " & x.ToString & " does not have the minimum number of required fields defined.  This log node script will not be loaded." & vbNewLine & vbNewLine
                                Continue While
                            End If

                            'Supply Type
                            msg = verifyDataExistsInString("Log Node Script", "Max Storage Capacity - Supply Type", x, line, 3)
                            If msg <> "" Then
                                errorMsgs &= (msg & "  This log node script will not be loaded." & vbNewLine & vbNewLine)
                                Continue While
                            End If
                            If Not dm.SupplyTypes.Contains(line(3)) Then
                                errorMsgs &= (line(3) & ": Invalid supply type in log node script file on row " & x.ToString & ".  This script will be ignored." & vbNewLine & vbNewLine)
                                Continue While
                            End If

                            'Max Storage Capacity - Quantity
                            Dim qValid As Double
                            ' A missing or invalid quantity still applies the script, with the
                            ' capacity set to 0 rather than the row being skipped.
                            msg = verifyDataExistsInString("Log Node Script", "Max Storage Capacity - Qty", x, line, 4)
                            If msg <> "" Then
                                errorMsgs &= (msg & "  It will default to " & 0.ToString & "." & vbNewLine & vbNewLine)
                                qValid = 0
                            Else
                                msg = verifyValidNumericValueInString("Log Node Script", "Max Storage Capacity - Qty", x, line, 4, 0, Double.PositiveInfinity)
                                If msg <> "" Then
                                    errorMsgs &= (msg & "  It will default to " & 0.ToString & "." & vbNewLine & vbNewLine)
                                    qValid = 0
                                Else
                                    qValid = Double.Parse(line(4))
                                End If
                            End If

                            st = dm.SupplyTypes(line(3))
                            ' The value holds from the scripted day through the last day. With a
                            ' duration of 30, a day-5 row of 100 followed by a day-10 row of 50
                            ' leaves days 5-9 at 100 and 10-29 at 50. In the opposite order, the
                            ' day-5 row would overwrite days 10-29 as well.
                            For i = day To dm.GameDuration - 1
                                lnscript.setStorageBySupplyType(i, st, qValid)
                            Next i

                        Case eLogNodeScriptField.MAX_DAILY_DIST_BY_SUPPLY
                            If line.Count < 5 Then
                                errorMsgs &= "Log node script defined on row " & x.ToString & " does not have the minimum number of required fields defined.  This log node script will not be loaded." & vbNewLine & vbNewLine
                                Continue While
                            End If

                            'Supply Type
                            msg = verifyDataExistsInString("Log Node Script", "Max Daily Distribution - Supply Type", x, line, 3)
                            If msg <> "" Then
                                errorMsgs &= (msg & "  This log node script will not be loaded." & vbNewLine & vbNewLine)
                                Continue While
                            End If
                            If Not (dm.SupplyTypes.Contains(line(3))) Then
                                errorMsgs &= (line(3) & ": Invalid supply type in log node script file on row " & x.ToString & ".  This script will be ignored." & vbNewLine & vbNewLine)
                                Continue While
                            End If

                            'Max Output - Quantity
                            Dim qValid As Double
                            ' Same defaulting rule as storage capacity: an absent or invalid
                            ' quantity becomes 0.
                            msg = verifyDataExistsInString("Log Node Script", "Max Daily Distribution - Qty", x, line, 4)
                            If msg <> "" Then
                                errorMsgs &= (msg & "  It will default to " & 0.ToString & "." & vbNewLine & vbNewLine)
                                qValid = 0
                            Else
                                msg = verifyValidNumericValueInString("Log Node Script", "Max Daily Distribution - Qty", x, line, 4, 0, Double.PositiveInfinity)
                                If msg <> "" Then
                                    errorMsgs &= (msg & "  It will default to " & 0.ToString & "." & vbNewLine & vbNewLine)
                                    qValid = 0
                                Else
                                    qValid = Double.Parse(line(4))
                                End If
                            End If

                            st = dm.SupplyTypes(line(3))
                            ' Throughput is written for each day from the scripted day to the end,
                            ' so a later row overrides earlier ones from its own day onward.
                            For i = day To dm.GameDuration - 1
                                lnscript.setThroughputBySupplyType(i, st, qValid)
                            Next i

                        Case eLogNodeScriptField.TRANS_ASSET_QTY
                            If line.Count < 5 Then
                                errorMsgs &= "Log node script defined on row " & x.ToString & " does not have the minimum number of required fields defined.  This log node script will not be loaded." & vbNewLine & vbNewLine
                                Continue While
                            End If

                            'Trans Asset Type
                            msg = verifyDataExistsInString("Log Node Script", "Transportation Asset Type", x, line, 3)
                            If msg <> "" Then
                                errorMsgs &= (msg & "  This log node script will not be loaded." & vbNewLine & vbNewLine)
                                Continue While
                            End If
                            ' An asset type not found in dm.TransAssetTypes skips the row.
                            If Not (dm.TransAssetTypes.Contains(line(3))) Then
                                errorMsgs &= (line(3) & ": Invalid transportation asset type in log node script file.  This field will be ignored." & vbNewLine & vbNewLine)
                                Continue While
                            End If

                            'Trans Asset Type Qty
                            Dim qValid As Double
                            msg = verifyDataExistsInString("Log Node Script", "Transportation Asset Type Qty", x, line, 4)
                            If msg <> "" Then
                                errorMsgs &= (msg & "  It will default to " & 0.ToString & "." & vbNewLine & vbNewLine)
                                qValid = 0
                            Else
                                msg = verifyValidNumericValueInString("Log Node Script", "Transportation Asset Type Qty", x, line, 4, 0, Double.PositiveInfinity)
                                If msg <> "" Then
                                    errorMsgs &= (msg & "  It will default to " & 0.ToString & "." & vbNewLine & vbNewLine)
                                    qValid = 0
                                Else
                                    qValid = Double.Parse(line(4))
                                End If
                            End If

                            ' Sets the quantity for every remaining day, looking the asset type up
                            ' by name on each pass.
                            For i = day To dm.GameDuration - 1
                                lnscript.setTransAssetQty(i, dm.TransAssetTypes(line(3)), qValid)
                            Next i

                        Case eLogNodeScriptField.IS_OPEN
                            ' Index 3 always exists here because rows with fewer than four fields
                            ' were rejected earlier; only a Nothing value needs checking.
                            If line(3) Is Nothing Then
                                errorMsgs &= "Log node script on row " & x.ToString & " has no value for isOpen.  This script will be ignored." & vbNewLine & vbNewLine
                                Continue While
                            End If
                            ' The text must pass isValidBooleanExpression first, so
                            ' evaluateBoolean below only receives expressions that passed that
                            ' check.
                            evalOk = isValidBooleanExpression(line(3))
                            If Not evalOk Then
                                errorMsgs &= (line(3) & ": Log node script isOpen value on row " & x.ToString & " This script will be ignored." & vbNewLine & vbNewLine)
                                Continue While
                            End If
                            ' Unlike the other fields, the isOpen override is set for the scripted
                            ' day alone and not carried forward to later days.
                            lnscript.setIsOpenOverride(day, evaluateBoolean(line(3)))

                        Case Else
                            ' An unrecognised field is reported, and nothing from the row is
                            ' applied.
                            errorMsgs &= (line(2) & ": Invalid field in log node script file for " & ln.ToString & ".  This field will be ignored." & vbNewLine & vbNewLine)

                    End Select

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' Malformed lines are shown right away in a message box instead of being added
                    ' to errorMsgs, and reading continues with the next line.
                    MsgBox("Line " & ex.LineNumber.ToString & " is not valid and will be skipped.")
                Catch ex As ArgumentException
                    errorMsgs &= ex.Message & vbNewLine & vbNewLine
                Catch ex As Exception
                    ' Other exceptions, including a failed Integer.Parse of the day, append their
                    ' message without the blank-line separator the other messages use.
                    errorMsgs &= ex.Message
                End Try
            End While
        End Using

    End Sub

End Class
End Namespace
