' Writes one CSV row per pipeline: name, description, supply type, max throughput, max distance,
' then ten sea-state degrade multipliers. The file at the given path is replaced.
Imports System.IO
Imports System.Text
Imports LAWST.Functions

Namespace Writers
Public Class clsPipelineWriter
    ''' <summary>
    ''' The braced list names the ten multiplier columns, for sea states 0 through 9.
    ''' </summary>
    Private Const HEADER As String = "Name,Description,Supply Type, Max Throughput,Max Distance,Sea State Degrade Multipliers {0;1;2;3;4;5;6;7;8;9}"


    Public Shared Sub writePipelineCSVFile(ByVal dm As clsDataManager)
        writePipelineCSVFile(dm.Pipelines, dm.PipelinesFilename)
    End Sub


    Public Shared Sub writePipelineCSVFile(ByVal pipelines As Collections.clsPipelineCollection, ByVal path As String)
        Dim sb As New StringBuilder
        sb.AppendLine(HEADER)

        For Each pipeline As clsPipeline In pipelines
            Dim spName = String.Empty
            ' A pipeline with no supply type gets an empty column, keeping the column count. The
            ' value comes from ToString, not Name.
            If pipeline.SupplyType IsNot Nothing Then spName = pipeline.SupplyType.ToString

            sb.Append(clsStringFunctions.commaSeparate(pipeline.Name, pipeline.Description, spName, pipeline.MaxThroughput.ToString, pipeline.MaxDistance.ToString))
            ' Indices 0 to 9 match the ten header columns, so every row has 15 fields.
            For i As Integer = 0 To 9
                sb.Append("," & pipeline.getSeaStateMultipler(i).ToString)
            Next
            sb.AppendLine()
        Next

        Using sw As New StreamWriter(path)
            sw.Write(sb.ToString)
        End Using
    End Sub

End Class
End Namespace
