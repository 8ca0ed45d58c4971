' Reads scripted sorties from a comma-delimited file, one per data row after a discarded header,
' and adds each valid one to dm.ScriptedSorties. Columns 0 to 5 are the day, origin log node,
' destination unit, transportation asset type, supply type and quantity. Each reference column is
' looked up by name in dm.LogNodes, dm.Units, dm.TransAssetTypes and dm.SupplyTypes, so those
' collections and dm.GameDuration must be set up before this runs. Validation goes column by
' column, and the first failure abandons the row; the quantity is the exception and falls back to
' 1000. All problems are appended to errormsgs rather than raised.
Option Explicit On

Imports LAWST.Classes
Imports LAWST.Functions

Namespace Parsers

Public Class clsScriptedSortieParser

    ''' <summary>
    ''' errormsgs is ByRef and accumulated across every row, so the caller sees the full list once
    ''' the file has been read.
    ''' </summary>
    Public Sub parseScriptedSortieClassesCSVFile(ByRef dm As clsDataManager, ByRef errormsgs As String)

        Dim ln As Integer

        Dim ss As clsScriptedSortie = Nothing
        Dim currentrow As String()
        Dim day As Integer
        Dim fieldvalue As String

        ' ln treats the header as row 1 and is incremented before each read, so messages cite the
        ' row number of the line just read.
        ln = 1

        ' Get the data.

        Using myreader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.ScriptedSortieFilename)

            myreader.HasFieldsEnclosedInQuotes = True
            myreader.SetDelimiters(",")

            ' Discard the header line.
            currentrow = myreader.ReadFields

            Do While Not myreader.EndOfData

                ' Each row is handled inside its own Try, so one bad line is reported without
                ' ending the load.
                Try
                    ln = ln + 1
                    currentrow = myreader.ReadFields

                    ' All six columns must be present. Shorter rows are rejected before any
                    ' lookup, so the index accesses below cannot run past the array.
                    If currentrow.Count < 6 Then

                        errormsgs = errormsgs & "Scripted sortie defined on row " & ln.ToString & " does not have the minimum number of required fields defined.  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ' The sortie object is filled field by field and only reaches the collection
                    ' at the end, so any early GoTo simply discards it.
                    ss = New clsScriptedSortie

                    fieldvalue = clsStringFunctions.verifyDataExistsInString("Scripted Sortie", "Day", ln, currentrow, 0)

                    If Not fieldvalue = "" Then

                        errormsgs = errormsgs & fieldvalue & "  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ' The day must be numeric and at least 0. The integer check that follows
                    ' narrows it to whole numbers, so 2.5 passes here but is rejected next.
                    fieldvalue = clsStringFunctions.verifyValidNumericValueInString("Scripted Sortie", "Day", ln, currentrow, 0, 0, Double.PositiveInfinity)

                    If Not fieldvalue = "" Then

                        errormsgs = errormsgs & fieldvalue & "  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    If Not Integer.TryParse(currentrow(0), day) Then

                        errormsgs = errormsgs & "Scripted sortie day on row " & ln.ToString & " is not a whole number.  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ' Days are zero-based against GameDuration. With a duration of 30, days 0
                    ' through 29 load and day 30 is rejected.
                    If day > dm.GameDuration - 1 Then

                        errormsgs = errormsgs & "Scripted sortie day, " & day.ToString & " is greater than the game duration.  This scripted sortie will not be loaded and will be lost if the game is saved." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ss.Day = day

                    fieldvalue = clsStringFunctions.verifyDataExistsInString("Scripted Sortie", "From Log Node", ln, currentrow, 1)

                    If Not fieldvalue = "" Then

                        errormsgs = errormsgs & fieldvalue & "  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ' The cell text is used directly as the lookup key, so it must match the name
                    ' of an entry already loaded.
                    If Not dm.LogNodes.Contains(currentrow(1)) Then

                        errormsgs = errormsgs & currentrow(1) & ": Invalid from log node in scripted sortie.  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ss.OriginLogNode = dm.LogNodes(currentrow(1))

                    fieldvalue = clsStringFunctions.verifyDataExistsInString("Scripted Sortie", "To Unit", ln, currentrow, 2)

                    If Not fieldvalue = "" Then

                        errormsgs = errormsgs & fieldvalue & "  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ' The destination must be a unit already present in dm.Units; the row is
                    ' dropped otherwise.
                    If Not dm.Units.Contains(currentrow(2)) Then

                        errormsgs = errormsgs & currentrow(2) & ": Invalid to unit in scripted sortie.  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ss.DestinationUnit = dm.Units(currentrow(2))

                    fieldvalue = clsStringFunctions.verifyDataExistsInString("Scripted Sortie", "Transportation Asset Type", ln, currentrow, 3)

                    If Not fieldvalue = "" Then

                        errormsgs = errormsgs & fieldvalue & "  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    If Not dm.TransAssetTypes.Contains(currentrow(3)) Then

                        errormsgs = errormsgs & currentrow(3) & ": Invalid transportation asset type in scripted sortie.  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ss.TransportationType = dm.TransAssetTypes(currentrow(3))

                    fieldvalue = clsStringFunctions.verifyDataExistsInString("Scripted Sortie", "Supply Type", ln, currentrow, 4)

                    If Not fieldvalue = "" Then

                        errormsgs = errormsgs & fieldvalue & "  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    If Not dm.SupplyTypes.Contains(currentrow(4)) Then

                        errormsgs = errormsgs & currentrow(4) & ": Invalid supply type in scripted sortie.  This scripted sortie will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ss.SupplyType = dm.SupplyTypes(currentrow(4))

                    ' Unlike the other columns, a missing or invalid quantity does not discard the
                    ' row; the sortie is loaded with 1000.
                    fieldvalue = clsStringFunctions.verifyDataExistsInString("Scripted Sortie", "Quantity of Supply", ln, currentrow, 5)

                    If Not fieldvalue = "" Then

                        errormsgs = errormsgs & fieldvalue & "  It will default to " & (1000.0).ToString & "." & vbCrLf & vbCrLf
                        ss.SupplyQty = 1000.0

                    Else

                        ' The quantity must be numeric and at least 0, so fractional amounts are
                        ' accepted here.
                        fieldvalue = clsStringFunctions.verifyValidNumericValueInString("Scripted Sortie", "Quantity of Supply", ln, currentrow, 5, 0, Double.PositiveInfinity)

                        If Not fieldvalue = "" Then

                            errormsgs = errormsgs & fieldvalue & "  It will default to " & (1000.0).ToString & "." & vbCrLf & vbCrLf
                            ss.SupplyQty = 1000.0

                        Else

                            ' The text cell is converted implicitly to SupplyQty's type, relying
                            ' on the numeric check above having accepted it.
                            ss.SupplyQty = currentrow(5)

                        End If

                    End If

                    ' No duplicate check is made, so identical rows each add a separate sortie.
                    dm.ScriptedSorties.Add(ss)

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException

                    ' An unsplittable line is reported by the reader's own line number rather than
                    ' ln, and is skipped.
                    errormsgs = errormsgs & "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbCrLf & vbCrLf

                Catch ex As ArgumentException

                    errormsgs = errormsgs & ex.Message & vbCrLf & vbCrLf

                Catch ex As Exception

                    errormsgs = errormsgs & ex.Message

                End Try

nextiteration:

            Loop

        End Using

    End Sub

End Class

End Namespace
