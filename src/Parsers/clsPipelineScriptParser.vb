' Applies scripted changes from the pipeline script CSV file to pipelines already stored in
' dm.Pipelines, one row per change, with the columns pipeline name, day, action and value. The
' action column selects which part of the pipeline's script is changed: the source unit, the
' destination unit, or whether the pipeline is open. Unit changes are written from the given day
' through the last game day, while the open state is set only for the given day. Rows are applied
' in file order, and every rejected row is reported by appending to errorMsgs. Pipelines and units
' must both be loaded into the data manager before this runs, because rows naming either are
' looked up there.
#Region " Imports "

Imports LAWST.Classes
Imports LAWST.Enumerations
Imports LAWST.Functions
Imports Microsoft.VisualBasic.FileIO
Imports System.Windows.Forms.DataVisualization.Charting

#End Region ' Imports

Namespace Parsers
Public Class clsPipelineScriptParser

    ''' <summary>
    ''' Parse a CSV or table records and store the results in a Data Manager object.
    ''' </summary>
    ''' <param name="dm">The data manager that names the CSV file to be parsed and receives the results.</param>
    ''' <param name="errorMsgs">Any warnings or notes that should be reported to the calling method.  This string will be prepopulated with what is reported by the parser and will be appended by this method.</param>
    Public Sub parsePipelineScriptCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)
        ' The pipeline object whose script receives the file data.
        Dim pipeline As clsPipeline = Nothing

        ' The unit named by the script.
        Dim unit As clsUnit = Nothing

        ' Counts the header as row 1 so that messages match the row numbers seen in the file.
        Dim currentLine As Integer = 1

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser _
            (dm.PipelineScriptsFilename)

            Dim fields As String()
            Dim errorMsg As String
            ' Steps through each game day from the scripted day to the end when a unit change is
            ' spread forward.
            Dim x As Integer
            ' Zero-based game day taken from the second column.
            Dim day As Integer

            ' Set the delimiters to commas. 
            MyReader.HasFieldsEnclosedInQuotes = True
            MyReader.SetDelimiters(",")

            ' Skip the header.
            MyReader.ReadFields()

            While Not MyReader.EndOfData
                Try
                    ' Read in the next record
                    currentLine += 1
                    fields = MyReader.ReadFields()

                    ' Four columns are needed: pipeline name, day, action and value.
                    If fields.Count < 4 Then
                        errorMsgs &= "Pipeline script defined on row " & currentLine.ToString & " does not have the minimum number of required fields defined.  This pipeline script will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    ' Validate the Pipeline Name Field.
                    errorMsg = verifyDataExistsInString("Pipeline Script", "Pipeline Name", currentLine, fields, 0)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  This pipeline will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    Else
                        ' A row naming an unknown pipeline is skipped, so this file must be read
                        ' after the pipeline file.
                        If Not dm.Pipelines.Contains(fields(0)) Then
                            errorMsgs &= fields(0) & ": Invalid pipeline name in pipeline script file.  This field will be ignored." & vbNewLine & vbNewLine
                            Continue While
                        End If
                        ' Later changes go through this reference to the pipeline object held in
                        ' dm.Pipelines.
                        pipeline = dm.Pipelines(fields(0))
                    End If

                    ' Validate the Day Field.
                    errorMsg = verifyDataExistsInString("Pipeline Script", "Day", currentLine, fields, 1)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  This pipeline script will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If
                    ' The day must be numeric and not negative.
                    errorMsg = verifyValidNumericValueInString("Pipeline Script", "Day", currentLine, fields, 1, 0, Double.PositiveInfinity)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  This pipeline script will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If
                    ' Implicit conversion of the field text to an Integer.
                    day = fields(1)
                    ' Valid days run from 0 to GameDuration - 1; with a duration of 30, day 29 is
                    ' accepted and day 30 is rejected.
                    If day > dm.GameDuration - 1 Then
                        errorMsgs &= "Pipeline scripted day, " & day.ToString & " is greater than the game duration.  This script will not be loaded and will be lost if the game is saved." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    ' Validate the Action Field.
                    Select Case getPipelineScriptFieldEnumFromString(fields(2))
                        ' The unit must already exist in dm.Units, so units must be loaded before
                        ' this file.
                        Case ePipelineScriptField.FROM_UNIT
                            ' Validate the Receiving From Unit  Field.
                            errorMsg = verifyDataExistsInString("Pipeline Script", "From Unit", currentLine, fields, 3)
                            If errorMsg <> "" Then
                                errorMsgs &= errorMsg & "  This pipeline will not be loaded." & vbNewLine & vbNewLine
                                Continue While
                            End If
                            If Not dm.Units.Contains(fields(3)) Then
                                errorMsgs &= fields(3) & ": Invalid from unit in pipeline script.  This script will not be loaded." & vbNewLine & vbNewLine
                                Continue While
                            Else
                                unit = dm.Units(fields(3))
                            End If
                            ' With day 5 and a duration of 30, days 5 through 29 (25 entries) get
                            ' this unit.
                            For x = day To dm.GameDuration - 1
                                pipeline.Script.setFromLogNode(x, unit)
                            Next
                        ' Same lookup as the from-unit case, but it sets the receiving unit.
                        Case ePipelineScriptField.TO_UNIT
                            ' Validate the Sending To Unit  Field.
                            errorMsg = verifyDataExistsInString("Pipeline Script", "To Unit", currentLine, fields, 3)
                            If errorMsg <> "" Then
                                errorMsgs &= errorMsg & "  This pipeline will not be loaded." & vbNewLine & vbNewLine
                                Continue While
                            End If
                            If Not dm.Units.Contains(fields(3)) Then
                                errorMsgs &= fields(3) & ": Invalid to unit in pipeline script.  This script will not be loaded." & vbNewLine & vbNewLine
                                Continue While
                            Else
                                unit = dm.Units(fields(3))
                            End If
                            ' Fills the same range of days as the from-unit case.
                            For x = day To dm.GameDuration - 1
                                pipeline.Script.setToUnit(x, unit)
                            Next
                        ' The open state is set only for the named day and is not spread forward
                        ' like the unit actions.
                        Case ePipelineScriptField.IS_OPEN
                            ' Validate the Is Open Field.
                            If fields(3) Is Nothing Then
                                errorMsgs &= "Pipeline script on row " & currentLine.ToString & " has no value for isOpen.  This script will be ignored." & vbNewLine & vbNewLine
                                Continue While
                            Else
                                ' The text must pass isValidBooleanExpression before
                                ' evaluateBoolean converts it.
                                If Not isValidBooleanExpression(fields(3)) Then
                                    errorMsgs &= fields(3) & ": Pipeline script isOpen value on row " & currentLine.ToString & " This script will be ignored." & vbNewLine & vbNewLine
                                    Continue While
                                Else
                                    pipeline.Script.setIsOpen(day, evaluateBoolean(fields(3)))
                                End If
                            End If
                        ' An unknown action is reported, but the row is otherwise ignored and
                        ' nothing on the pipeline changes.
                        Case Else
                            errorMsgs &= fields(2) & ": Invalid field in pipeline script file.  This field will be ignored." & vbNewLine & vbNewLine
                    End Select

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' Raised by the reader for a row it cannot split; the reader's own line number
                    ' is reported.
                    errorMsgs &= "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbNewLine & vbNewLine
                Catch ex As ArgumentException
                    ' Messages from ArgumentException, for example from collection lookups, are
                    ' recorded and the row is skipped.
                    errorMsgs &= ex.Message & vbNewLine & vbNewLine
                Catch ex As Exception
                    ' Any other exception is recorded without a trailing separator, and parsing
                    ' continues with the next row.
                    errorMsgs &= ex.Message
                End Try
            End While

        End Using

    End Sub

End Class
End Namespace
