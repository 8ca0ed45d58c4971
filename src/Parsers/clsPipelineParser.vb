' Reads the pipeline CSV file named by the data manager and adds one pipeline object to
' dm.Pipelines for each valid row, reporting every problem by appending to errorMsgs instead of
' throwing. Each row is checked column by column in the order the constants below define, and the
' first hard failure (short row, missing name, duplicate name, unknown supply type) drops the
' whole row through Continue While. Numeric fields that are missing or out of range are not fatal
' and fall back to fixed defaults. Supply types must already be loaded into dm.SupplyTypes before
' this runs, or every row is rejected.
#Region " Imports "

Imports LAWST.Classes
Imports LAWST.Functions
Imports LAWST.Enumerations
Imports Microsoft.VisualBasic.FileIO
Imports System.Windows.Forms.DataVisualization.Charting

#End Region ' Imports

Namespace Parsers
Public Class clsPipelineParser

    ''' <summary>
    ''' Column positions in each CSV row, with columns 5 through 14 holding one throughput
    ''' multiplier for each of sea states 0 through 9.
    ''' </summary>
    Private Const CSV_NAME_FIELD As Integer = 0
    Private Const CSV_DESC_FIELD As Integer = 1
    Private Const CSV_SUPPLY_TYPE_FIELD As Integer = 2
    Private Const CSV_MAX_THRUPUT_FIELD As Integer = 3
    Private Const CSV_MAX_DIST_FIELD As Integer = 4
    Private Const CSV_SEA_STATE_0_FIELD As Integer = 5
    ''' <summary>
    ''' Also serves as the last required column index, so a row needs at least 15 fields.
    ''' </summary>
    Private Const CSV_SEA_STATE_9_FIELD As Integer = 14

    ''' <summary>
    ''' Parse a CSV or table records and store the results in a Data Manager object.
    ''' </summary>
    ''' <param name="dm">The data manager that names the CSV file to be parsed and receives the results.</param>
    ''' <param name="errorMsgs">Any warnings or notes that should be reported to the calling method.  This string will be prepopulated with what is reported by the parser and will be appended by this method.</param>
    Public Sub parsePipelineCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)

        ' The pipeline object into which the CSV data will be held.
        Dim pipeline As clsPipeline = Nothing

        ' Starts at 1 for the header row and is incremented before each read, so the first data
        ' row is reported as row 2.
        Dim currentLine As Integer = 1

        ' An exception while opening the file is not caught here and reaches the caller, while the
        ' Using block still disposes the reader if one escapes the loop.
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser _
            (dm.PipelinesFilename)

            Dim fields As String()
            Dim errorMsg As String
            Dim i As Integer

            ' Set the delimiters to commas. 
            MyReader.HasFieldsEnclosedInQuotes = True
            ' Quoted fields let a description contain commas without shifting the later columns.
            MyReader.SetDelimiters(",")

            ' Skip the header.
            MyReader.ReadFields()

            ' Each record has its own Try, so one bad row is reported and skipped without stopping
            ' the rest of the file.
            While Not MyReader.EndOfData
                Try
                    currentLine += 1

                    ' Read in the next record
                    fields = MyReader.ReadFields()

                    ' Count - 1 is the last index present; for example, a 14-field row has last
                    ' index 13, which is less than 14, so it is rejected.
                    If fields.Count - 1 < CSV_SEA_STATE_9_FIELD Then
                        errorMsgs &= "Pipeline defined on row " & currentLine.ToString & " does not have the minimum number of required fields defined.  This pipeline will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    ' A fresh object is built for every row and only reaches the collection at the
                    ' end, so rows rejected partway leave nothing behind.
                    pipeline = New clsPipeline(dm.GameDuration)

                    ' Validate the Name Field.
                    errorMsg = verifyDataExistsInString("Pipeline", "Name", currentLine, fields, CSV_NAME_FIELD)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  This pipeline will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    Else
                        ' The name is stored before the duplicate check so that the duplicate
                        ' message can use it.
                        pipeline.Name = fields(CSV_NAME_FIELD)
                    End If

                    ' Check if this pipeline has already been defined. If so, only load the first instance of the pipeline.
                    If dm.Pipelines.Contains(fields(CSV_NAME_FIELD)) Then
                        errorMsgs &= pipeline.Name & ": Pipeline duplicately defined.  Only first pipeline will be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    ' Validate the Description Field.
                    If Not fields(CSV_DESC_FIELD) Is Nothing Then pipeline.Description = fields(CSV_DESC_FIELD)

                    ' Validate the Supply Type Field.
                    errorMsg = verifyDataExistsInString("Pipeline", "Supply Type", currentLine, fields, CSV_SUPPLY_TYPE_FIELD)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  This pipeline will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    Else
                        ' The supply type name must match a key already in dm.SupplyTypes, and the
                        ' stored value is that shared object, not a copy of the text.
                        If Not dm.SupplyTypes.Contains(fields(CSV_SUPPLY_TYPE_FIELD)) Then
                            errorMsgs &= pipeline.Name & ": Pipeline has invalid supply type, " & fields(CSV_SUPPLY_TYPE_FIELD) & ".  This pipeline won't be loaded." & vbNewLine & vbNewLine
                            Continue While
                        Else
                            pipeline.SupplyType = dm.SupplyTypes.Item(fields(CSV_SUPPLY_TYPE_FIELD))
                        End If
                    End If

                    ' Validate the Max Throughput Field.
                    errorMsg = verifyDataExistsInString("Pipeline", "Max Throughput", currentLine, fields, CSV_MAX_THRUPUT_FIELD)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  It will default to " & (1000.0).ToString & "." & vbNewLine & vbNewLine
                        pipeline.MaxThroughput = 1000.0
                    Else
                        ' Any value of zero or more is accepted; a missing or negative value falls
                        ' back to 1000 instead of rejecting the pipeline.
                        errorMsg = verifyValidNumericValueInString("Pipeline", "Max Throughput", currentLine, fields, CSV_MAX_THRUPUT_FIELD, 0, Double.PositiveInfinity)
                        If errorMsg <> "" Then
                            errorMsgs &= errorMsg & "  It will default to " & (1000.0).ToString & "." & vbNewLine & vbNewLine
                            pipeline.MaxThroughput = 1000.0
                        Else
                            ' The field string is assigned directly, relying on Visual Basic's
                            ' implicit conversion to the property's type.
                            pipeline.MaxThroughput = fields(CSV_MAX_THRUPUT_FIELD)
                        End If
                    End If

                    ' Validate the Max Distance Field.
                    errorMsg = verifyDataExistsInString("Pipeline", "Max Distance", currentLine, fields, CSV_MAX_DIST_FIELD)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  It will default to " & (10.0).ToString & "." & vbNewLine & vbNewLine
                        pipeline.MaxDistance = 10.0
                    Else
                        ' Same rule as max throughput, with a fallback of 10.
                        errorMsg = verifyValidNumericValueInString("Pipeline", "Max Distance", currentLine, fields, CSV_MAX_DIST_FIELD, 0, Double.PositiveInfinity)
                        If errorMsg <> "" Then
                            errorMsgs &= errorMsg & "  It will default to " & (10.0).ToString & "." & vbNewLine & vbNewLine
                            pipeline.MaxDistance = 10.0
                        Else
                            pipeline.MaxDistance = fields(CSV_MAX_DIST_FIELD)
                        End If
                    End If


                    ' Validate the Sea State Throughput Multiplier Fields.
                    For i = CSV_SEA_STATE_0_FIELD To CSV_SEA_STATE_9_FIELD
                        ' The sea state index is the column minus 5, so column 7 sets sea state 2;
                        ' each multiplier must lie in 0.0 to 1.0, and a missing or out-of-range
                        ' value becomes 1.0, meaning no reduction for that sea state.
                        errorMsg = verifyDataExistsInString("Pipeline", "Sea State Throughput Multiplier", currentLine, fields, i)
                        If errorMsg <> "" Then
                            errorMsgs &= errorMsg & "  It will default to " & (1.0).ToString & "." & vbNewLine & vbNewLine
                            pipeline.setSeaStateMultiplier(i - CSV_SEA_STATE_0_FIELD, 1.0)
                        Else
                            errorMsg = verifyValidNumericValueInString("Pipeline", "Sea State Throughput Multiplier", currentLine, fields, i, 0.0, 1.0)
                            If errorMsg <> "" Then
                                errorMsgs &= errorMsg & "  It will default to " & (1.0).ToString & "." & vbNewLine & vbNewLine
                                pipeline.setSeaStateMultiplier(i - CSV_SEA_STATE_0_FIELD, 1.0)
                            Else
                                pipeline.setSeaStateMultiplier(i - CSV_SEA_STATE_0_FIELD, fields(i))
                            End If
                        End If
                    Next

                    ' Reached only after every check has passed or been defaulted.
                    dm.Pipelines.Add(pipeline)

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' Raised by the reader itself for a row it cannot split, for example an
                    ' unclosed quote, and carries the reader's own line number.
                    errorMsgs &= "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbNewLine & vbNewLine
                Catch ex As ArgumentException
                    ' Validation helpers and collection calls can raise ArgumentException; its
                    ' message is recorded and the row is skipped.
                    errorMsgs &= ex.Message & vbNewLine & vbNewLine
                Catch ex As Exception
                    ' Any other exception is recorded without the blank-line separator used by the
                    ' other messages.
                    errorMsgs &= ex.Message
                End Try
            End While

        End Using

    End Sub

End Class
End Namespace
