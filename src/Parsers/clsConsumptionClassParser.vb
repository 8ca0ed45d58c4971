' Reads the consumption classes CSV named by the data manager, one class per data row, and adds
' each new class to dm.ConsumptionClasses. A row holds a name, a description and then repeating
' triples of supply type, posture and consumption rate. Each triple is resolved against the data
' manager's supply types and postures and then stored on the class through addOrUpdateRequirement.
' The SYSTEM GENERATED row is not created but fetched from the existing collection and updated in
' place. Problems never stop the read: each is appended to errorMsgs, and the row or triple is
' skipped or given a default.
Option Strict Off

Imports LAWST.Functions.clsStringFunctions
Imports LAWST.Enumerations

Namespace Parsers
Public Class clsConsumptionClassParser

    ''' <summary>
    ''' Method to read and parse the consumption classes csv file.
    ''' </summary>
    ''' <param name="dm">Data manager reference</param>
    ''' <param name="errorMsgs">A return string containing what, if any, warning errors were encountered when parsing the consumption classes.</param>
    ''' <remarks></remarks>
    Public Sub parseConsumptionClassesCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)
        Dim cc As clsConsumptionClass
        Dim line() As String
        Dim i As Integer
        Dim msg As String
        Dim loadClass As Boolean = True
        Dim st As clsSupplyType
        Dim p As clsPosture
        Dim ln As Integer

        cc = Nothing
        st = Nothing
        p = Nothing
        ' ln starts at 1 for the header row and is raised before each read, so the first data row
        ' is reported as row 2.
        ln = 1

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.ConsumptionClassesFilename)
            MyReader.HasFieldsEnclosedInQuotes = True
            MyReader.SetDelimiters(",")
            'Skip the line containing the field names/column heads
            line = MyReader.ReadFields()
            While Not MyReader.EndOfData
                Try
                    ln = ln + 1
                    line = MyReader.ReadFields()

                    ' Two fields, name and description, are the minimum; a row with fewer is
                    ' reported and skipped whole.
                    If line.Count < 2 Then
                        errorMsgs &= "Consumption class defined on row " & ln.ToString & " does not have the minimum number of required fields defined.  This consumption class will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    'Name
                    msg = verifyDataExistsInString("Consumption Class", "Name", ln, line, 0)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This consumption class will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    ' The SYSTEM GENERATED class is taken from the existing collection rather than
                    ' created, so its triples merge into it and it is not added again after the
                    ' loop.
                    If line(0) = "SYSTEM GENERATED" Then
                        cc = dm.ConsumptionClasses("SYSTEM GENERATED")
                    Else
                        cc = New clsConsumptionClass
                        cc.Name = line(0)

                        ' The first row with a given name wins; later rows with the same name are
                        ' dropped entirely.
                        If dm.ConsumptionClasses.Contains(cc.Name) Then
                            errorMsgs &= (cc.Name & ": Consumption class duplicately defined.  Only first consumption class with this name will be loaded." & vbNewLine & vbNewLine)
                            Continue While
                        End If
                    End If

                    'Description 
                    If Not line(1) Is Nothing Then
                        cc.Description = (line(1))
                    End If

                    i = 2
                    ' Triples start at index 2, and the loop runs only while a full triple
                    ' remains. With 8 fields it reads 2-4 and 5-7 and stops at i = 8; with 7
                    ' fields it reads 2-4 only, and fields 5 and 6 are passed over without a
                    ' message.
                    While line.Count > (i + 2)
                        If line(i) Is Nothing Or line(i + 1) Is Nothing Or line(i + 2) Is Nothing Then
                            errorMsgs &= (cc.Name & ": Supply type, Posture, or Quantity not set for given tuple.  This combination won't be loaded." & vbNewLine & vbNewLine)
                            ' Every skip path advances i by 3 before continuing; without that, the
                            ' loop would re-read the same triple forever.
                            i += 3
                            Continue While
                        End If

                        'SupplyType
                        If Len(line(i)) = 0 Then
                            errorMsgs &= (cc.Name & ": Supply type not defined for a given tuple for this consumption class.  This combination won't be loaded." & vbNewLine & vbNewLine)
                            i += 3
                            Continue While
                        End If
                        ' An unknown supply type drops only this triple; the rest of the row is
                        ' still read.
                        If Not (dm.SupplyTypes.Contains(line(i))) Then
                            errorMsgs = (errorMsgs & (line(i) & ": Invalid supply type for consumption class ") & cc.Name & ".  This combination won't be loaded." & vbNewLine & vbNewLine)
                            i += 3
                            Continue While
                        End If
                        st = dm.SupplyTypes(line(i))

                        'Posture
                        If Len(line(i + 1)) = 0 Then
                            errorMsgs &= (cc.Name & ": Posture not defined for a given tuple for this consumption class.  This combination won't be loaded." & vbNewLine & vbNewLine)
                            i += 3
                            Continue While
                        End If
                        If Not (dm.Postures.Contains(line(i + 1))) Then
                            errorMsgs = (errorMsgs & (line(i + 1) & ": Invalid posture for consumption class ") & cc.Name & " and supply type " & st.Name & ".  This supply type/posture will be ignored." & vbNewLine & vbNewLine)
                            i += 3
                            Continue While
                        End If
                        p = dm.Postures(line(i + 1))

                        'Quantity
                        msg = verifyDataExistsInString("Consumption Class", "Consumption Rate", ln, line, i + 2)
                        If msg <> "" Then
                            errorMsgs = (errorMsgs & msg & "  It will default to " & 100.ToString & "." & vbNewLine & vbNewLine)
                            cc.addOrUpdateRequirement(st, p, 100)
                        Else
                            msg = verifyValidNumericValueInString("Consumption Class", "Consumption Rate", ln, line, i + 2, 0, Double.PositiveInfinity)
                            If msg <> "" Then
                                errorMsgs = (errorMsgs & msg & "  It will default to " & 100.ToString & "." & vbNewLine & vbNewLine)
                                cc.addOrUpdateRequirement(st, p, 100)
                            Else
                                ' Option Strict Off lets the raw string field be passed as is; any
                                ' conversion to the method's parameter type happens implicitly at
                                ' run time.
                                cc.addOrUpdateRequirement(st, p, line(i + 2))
                            End If
                        End If

                        i += 3
                    End While

                    ' Only new classes are added here, since the SYSTEM GENERATED one already sits
                    ' in the collection.
                    If Not cc.Name = "SYSTEM GENERATED" Then
                        dm.ConsumptionClasses.Add(cc)
                    End If

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' A malformed line is reported by the line number the reader gives rather than
                    ' by ln, and the loop moves on.
                    errorMsgs &= "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbNewLine & vbNewLine
                    loadClass = False
                Catch ex As ArgumentException
                    errorMsgs &= ex.Message & vbNewLine & vbNewLine
                Catch ex As Exception
                    errorMsgs &= ex.Message
                End Try
            End While
        End Using

    End Sub

End Class
End Namespace
