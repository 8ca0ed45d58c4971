' Writes each pipeline's daily script as change-encoded rows of pipeline, day, field and value.
' Day 0 writes the source log node and target unit when set, and always the open flag. Later days
' write a field only when it differs from the previous day. The private helpers build the rows.
Imports System.IO
Imports System.Text
Imports LAWST.Enumerations
Imports LAWST.Functions

Namespace Writers
Public Class clsPipelineScriptWriter
    Private Const HEADER As String = "Pipeline,Day,Field,Value"


    Public Shared Sub writePipelineScriptCSVFile(ByVal dm As clsDataManager)
        writePipelineScriptCSVFile(dm.Pipelines, dm.PipelineScriptsFilename, dm.GameDuration)
    End Sub

    Public Shared Sub writePipelineScriptCSVFile(ByVal pipelines As Collections.clsPipelineCollection, ByVal path As String, ByVal duration As Integer)
        Dim sb As New StringBuilder
        Dim script As clsPipelineScript
        sb.AppendLine(HEADER)

        For Each pipeline As clsPipeline In pipelines
            script = pipeline.Script
            ' t=0 values
            If pipeline.Script.getFromLogNode(0) IsNot Nothing Then
                ' The source log node is written under the FROM_UNIT field name.
                sb.AppendLine(fromLogNodeLine(pipeline, 0))
            End If
            If pipeline.Script.getToUnit(0) IsNot Nothing Then
                sb.AppendLine(toUnitLine(pipeline, 0))
            End If
            ' The open flag has no null case, so day 0 always gets an IS_OPEN row.
            sb.AppendLine(isOpenLine(pipeline, 0))
            ' A day whose source or target is Nothing writes no row, because the null test comes
            ' first. For example, targets A, A, Nothing, B on days 0 to 3 give rows only for day 0
            ' (A) and day 3 (B).
            For t As Integer = 1 To duration - 1
                ' Object.Equals tolerates a Nothing on the previous day, so a value set after an
                ' empty day is still written.
                If pipeline.Script.getFromLogNode(t) IsNot Nothing AndAlso Not Object.Equals(pipeline.Script.getFromLogNode(t), pipeline.Script.getFromLogNode(t - 1)) Then
                    sb.AppendLine(clsStringFunctions.commaSeparate(pipeline.Name, t.ToString, clsEnumerations.getPipelineScriptFieldStringFromEnum(clsEnumerations.ePipelineScriptField.FROM_UNIT), pipeline.Script.getFromLogNode(t).Name))
                End If
                If pipeline.Script.getToUnit(t) IsNot Nothing AndAlso Not Object.Equals(pipeline.Script.getToUnit(t), pipeline.Script.getToUnit(t - 1)) Then
                    sb.AppendLine(toUnitLine(pipeline, t))
                End If
                If pipeline.Script.getIsOpen(t) <> pipeline.Script.getIsOpen(t - 1) Then
                    sb.AppendLine(isOpenLine(pipeline, t))
                End If
            Next
        Next

        Using sw As New StreamWriter(path)
            sw.Write(sb.ToString)
        End Using
    End Sub

    ''' <summary>
    ''' Builds a TO_UNIT row. The caller must ensure the target unit at that time is not Nothing.
    ''' </summary>
    Private Shared Function toUnitLine(ByRef pipeline As clsPipeline, ByVal time As Integer) As String
        Return clsStringFunctions.commaSeparate(pipeline.Name, time.ToString, clsEnumerations.getPipelineScriptFieldStringFromEnum(clsEnumerations.ePipelineScriptField.TO_UNIT), pipeline.Script.getToUnit(time).Name)
    End Function

    Private Shared Function fromLogNodeLine(ByRef pipeline As clsPipeline, ByVal time As Integer) As String
        Return clsStringFunctions.commaSeparate(pipeline.Name, time.ToString, clsEnumerations.getPipelineScriptFieldStringFromEnum(clsEnumerations.ePipelineScriptField.FROM_UNIT), pipeline.Script.getFromLogNode(time).Name)
    End Function

    ''' <summary>
    ''' Builds an IS_OPEN row with the boolean spelled TRUE or FALSE.
    ''' </summary>
    Private Shared Function isOpenLine(ByRef pipeline As clsPipeline, ByVal time As Integer) As String
        If pipeline.Script.getIsOpen(time) Then
            Return clsStringFunctions.commaSeparate(pipeline.Name, time.ToString, clsEnumerations.getPipelineScriptFieldStringFromEnum(clsEnumerations.ePipelineScriptField.IS_OPEN), "TRUE")
        Else
            Return clsStringFunctions.commaSeparate(pipeline.Name, time.ToString, clsEnumerations.getPipelineScriptFieldStringFromEnum(clsEnumerations.ePipelineScriptField.IS_OPEN), "FALSE")
        End If
    End Function

End Class
End Namespace
