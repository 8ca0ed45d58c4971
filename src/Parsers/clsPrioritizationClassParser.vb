' Loads supply prioritization classes from a comma-delimited file into
' dm.SupplyPrioritizationClasses, one class per data row after a discarded header. Each row holds
' a name and a description, then repeating triples of supply type, posture and priority. Each
' triple is checked against dm.SupplyTypes and dm.Postures before addOrUpdateSupplyPriority
' records it, so both collections must already be filled when this runs. A row named SYSTEM
' GENERATED updates the class already held by the manager instead of creating one. Problems never
' stop the load: they are appended to errormsgs, and the row or triple is skipped or given a
' default.
Option Explicit On

Imports LAWST.Classes
Imports LAWST.Functions
Imports LAWST.Enumerations
Imports System.IO

Namespace Parsers

Public Class clsPrioritizationClassParser

    ''' <summary>
    ''' errormsgs is ByRef and only ever appended to, so the caller receives every message from the
    ''' whole file, each normally followed by a blank line.
    ''' </summary>
    Public Sub parsePrioritizationClassesCSVFile(ByRef dm As clsDataManager, ByRef errormsgs As String)

        Dim l, i As Integer

        Dim fieldValue As String

        Dim currentPC As clsSupplyPrioritizationClass = Nothing

        Dim currentSt As clsSupplyType = Nothing

        Dim currentPosture As clsPosture = Nothing

        ' l counts file rows with the header as row 1, and it is raised before each ReadFields so
        ' messages name the row just read.
        l = 1

        Using myReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.PrioritizationClassesFilename)

            Dim currentRow As String()

            myReader.HasFieldsEnclosedInQuotes = True
            myReader.SetDelimiters(",")

            ' Discard the header line.
            currentRow = myReader.ReadFields

            ' Get the data.
            Do While Not myReader.EndOfData
                ' The Try wraps a single row, so a malformed or failing row is reported and the
                ' loop moves on to the next one.
                Try

                    l += 1
                    currentRow = myReader.ReadFields

                    '  Instantiate a new prioritization class and assign values from the file 
                    '  to the empty class.

                    If currentRow.Count < 2 Then

                        errormsgs &= "Supply prioritization class defined on row " & l.ToString & " does not have the minimum number of required fields defined.  This prioritization class will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ' verifyDataExistsInString returns an empty string when the field is present
                    ' and a ready-made message otherwise; every later call is tested the same way.
                    fieldValue = clsStringFunctions.verifyDataExistsInString("Prioritization Class", "Name", l, currentRow, 0)

                    If Not fieldValue = "" Then

                        errormsgs &= fieldValue & "  This prioritization class will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    ' Don't create a new prioritization class if this is the system generated one.

                    If currentRow(0) = "SYSTEM GENERATED" Then

                        ' This existing entry is modified in place, and the check at the end of
                        ' the row keeps it from being added a second time.
                        currentPC = dm.SupplyPrioritizationClasses("SYSTEM GENERATED")

                    Else

                        currentPC = New clsSupplyPrioritizationClass

                        currentPC.Name = currentRow(0)

                        ' The duplicate test runs before any triple is parsed, so the first row
                        ' with a given name wins and later rows with that name are dropped whole.
                        If dm.SupplyPrioritizationClasses.Contains(currentPC.Name) Then

                            errormsgs &= currentPC.Name & ": Supply prioritization class duplicately defined.  Only first supply prioritization class with this name will be loaded." & vbCrLf & vbCrLf
                            GoTo nextiteration

                        End If

                    End If

                    If Not currentRow(1) Is Nothing Then currentPC.Description = currentRow(1)


                    ' Triples start at column 2 and advance by 3, and the loop runs only while
                    ' column i + 2 exists. With 8 fields, the triples at i = 2 and i = 5 are read
                    ' and i = 8 stops the loop. With 7 fields, the trailing pair in columns 5 and
                    ' 6 is ignored without a message.
                    i = 2
                    While Not currentRow.Count <= i + 2

                        fieldValue = clsStringFunctions.verifyDataExistsInString("Prioritization Class", "Supply Type", l, currentRow, i)

                        If Not fieldValue = "" Then

                            errormsgs &= fieldValue & "  This prioritization class will not be loaded." & vbCrLf & vbCrLf
                            ' Every failure branch still advances i by 3, so the next triple is
                            ' read and the loop cannot stall on the same columns.
                            i += 3

                        ElseIf Not dm.SupplyTypes.Contains(currentRow(i)) Then

                            errormsgs &= currentRow(i) & ": Invalid supply type for prioritization class " & currentPC.Name & ".  This combination won't be loaded." & vbCrLf & vbCrLf
                            i += 3

                        Else

                            currentSt = dm.SupplyTypes(currentRow(i))

                            fieldValue = clsStringFunctions.verifyDataExistsInString("Prioritization Class", "Posture", l, currentRow, i + 1)

                            If Not fieldValue = "" Then

                                errormsgs &= fieldValue & "  This prioritization class will not be loaded." & vbCrLf & vbCrLf
                                i += 3

                            ElseIf Not dm.Postures.Contains(currentRow(i + 1)) Then

                                errormsgs &= currentRow(i + 1) & ": Invalid posture for prioritization class " & currentPC.Name & " and supply type " & currentSt.Name & ".  This supply type/posture will be ignored." & vbCrLf & vbCrLf
                                i += 3

                            Else

                                currentPosture = dm.Postures(currentRow(i + 1))

                                fieldValue = clsStringFunctions.verifyDataExistsInString("Prioritization Class", "Priority", l, currentRow, i + 2)

                                If Not fieldValue = "" Then

                                    ' An empty priority keeps the supply type and posture pairing
                                    ' but records it with priority 1.0.
                                    errormsgs &= fieldValue & "  It will default to " & (1.0).ToString & "." & vbCrLf & vbCrLf
                                    currentPC.addOrUpdateSupplyPriority(currentSt, currentPosture, 1.0)

                                Else

                                    ' A priority must parse as a number from 0 upward; anything
                                    ' else also falls back to 1.0.
                                    fieldValue = clsStringFunctions.verifyValidNumericValueInString("Prioritization Class", "Priority", l, currentRow, i + 2, 0, Double.PositiveInfinity)

                                    If Not fieldValue = "" Then

                                        errormsgs &= fieldValue & "  It will default to " & (1.0).ToString & "." & vbCrLf & vbCrLf
                                        currentPC.addOrUpdateSupplyPriority(currentSt, currentPosture, 1.0)

                                    Else

                                        ' The cell is passed as text and converted implicitly to
                                        ' the parameter's type, relying on the check above having
                                        ' accepted it as numeric.
                                        currentPC.addOrUpdateSupplyPriority(currentSt, currentPosture, currentRow(i + 2))

                                    End If

                                End If

                                i += 3

                            End If

                        End If

                    End While

                    ' New classes are added only after all triples are processed, so a row that
                    ' throws midway leaves no new class behind. The system generated class is
                    ' already in the collection.
                    If currentPC.Name <> "SYSTEM GENERATED" Then dm.SupplyPrioritizationClasses.Add(currentPC)

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException

                    ' MalformedLineException is caught before the broader types, so a line the
                    ' reader cannot split is reported by the reader's own line number.
                    errormsgs &= "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbCrLf & vbCrLf

                Catch ex As ArgumentException

                    errormsgs &= ex.Message & vbCrLf & vbCrLf

                Catch ex As Exception

                    errormsgs &= ex.Message

                End Try

nextiteration:


            Loop

        End Using

    End Sub

End Class

End Namespace
