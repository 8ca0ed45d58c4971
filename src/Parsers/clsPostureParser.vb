#Region " Imports "

Imports LAWST.Classes
Imports LAWST.Functions
Imports LAWST.Enumerations
Imports Microsoft.VisualBasic.FileIO
Imports System.Windows.Forms.DataVisualization.Charting

#End Region ' Imports

Namespace Parsers
''' <summary>
''' Reads the posture CSV into dm.Postures. A row named "SYSTEM GENERATED" does not add a posture.
''' It updates the description of the entry that is expected to be in dm.Postures already.
''' </summary>
Public Class clsPostureParser

    ''' <summary>
    ''' Parse a CSV or table records and store the results in a Data Manager object.
    ''' </summary>
    ''' <param name="dm">The data manager that names the CSV file to be parsed and receives the results.</param>
    ''' <param name="errorMsgs">Any warnings or notes that should be reported to the calling method.  This string will be prepopulated with what is reported by the parser and will be appended by this method.</param>
    Public Sub parsePostureCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)

        ' The posture object into which the CSV data will be held.
        Dim posture As clsPosture = Nothing

        Dim currentLine As Integer = 1

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser _
            (dm.PosturesFilename)

            Dim fields As String()
            Dim errorMsg As String

            ' Set the delimiters to commas. 
            MyReader.HasFieldsEnclosedInQuotes = True
            MyReader.SetDelimiters(",")

            ' Skip the header.
            MyReader.ReadFields()

            While Not MyReader.EndOfData
                ' Each record has its own Try, so an exception drops only that row.
                Try
                    currentLine += 1

                    ' Read in the next record
                    fields = MyReader.ReadFields()

                    ' Name and description are indexed directly, so two fields are needed.
                    If fields.Count < 2 Then
                        errorMsgs &= "Posture defined on row " & currentLine.ToString & " does not have the minimum number of required fields defined.  This posture will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    posture = New clsPosture

                    ' Validate the Name Field.
                    errorMsg = verifyDataExistsInString("Posture", "Name", currentLine, fields, 0)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  This posture will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    ' Check if this posture has already been defined. If so, only load the first instance of the posture.
                    If fields(0) = "SYSTEM GENERATED" Then
                        ' This reuses the existing system-generated object, so the description
                        ' below overwrites its current one. Repeated rows with this name are not
                        ' treated as duplicates; each later row overwrites the description again.
                        posture = dm.Postures("SYSTEM GENERATED")
                    Else
                        posture = New clsPosture
                        posture.Name = fields(0)
                        If dm.Postures.Contains(fields(0)) Then
                            errorMsgs &= posture.Name & ": Posture duplicately defined.  Only first posture will be loaded." & vbNewLine & vbNewLine
                            Continue While
                        End If
                    End If

                    ' Validate the Description Field.
                    If Not fields(1) Is Nothing Then posture.Description = fields(1)

                    ' handle duplicates for system generated postures
                    If Not posture.Name = "SYSTEM GENERATED" Then
                        ' The system-generated posture is already in the collection, so it is not
                        ' added a second time.
                        dm.Postures.Add(posture)
                    End If

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    errorMsgs &= "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbNewLine & vbNewLine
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
