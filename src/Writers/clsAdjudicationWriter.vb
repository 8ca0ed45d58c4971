' Exports the ten result tables of a result set to separate CSV files, and checks beforehand that
' none of those files is locked by another program. writeAdjudicationResults passes each table to
' writeDataTableToCSV, which names the file from a path prefix plus the table name.
' verifyAllOutputFilesClosed rebuilds the same ten names from the data manager's output directory
' and probes each one through checkFile, collecting the failure messages.
Imports System.IO
Imports System.Text

Namespace Writers
Public Class clsAdjudicationWriter
    ''' <summary>
    ''' The filepath is used as a bare prefix with no separator added, so a directory must end in a
    ''' path separator; for example, the prefix "out\" and a table named T give out\T.csv.
    ''' </summary>
    Public Shared Sub writeAdjudicationResults(ByRef resultData As ResultDataSet, filepath As String)
        writeDataTableToCSV(resultData.UnitHistory, filepath)
        writeDataTableToCSV(resultData.LognodeSupplyHistory, filepath)
        writeDataTableToCSV(resultData.LognodeTransportHistory, filepath)
        writeDataTableToCSV(resultData.SupplyRequests, filepath)
        writeDataTableToCSV(resultData.ScriptedIncrementDeliveries, filepath)
        writeDataTableToCSV(resultData.PipelineDeliveries, filepath)
        writeDataTableToCSV(resultData.TransportDeliveries, filepath)
        writeDataTableToCSV(resultData.ArcHistory, filepath)
        writeDataTableToCSV(resultData.DeliveryArcs, filepath)
        writeDataTableToCSV(resultData.PipelineHistory, filepath)
    End Sub

    Public Shared Sub writeDataTableToCSV(ByRef table As DataTable, filepath As String)
        Dim sb As New StringBuilder()

        ' The header row lists the column names unquoted and in column order, so the field order
        ' of each data row below matches it.
        Dim columnNames = table.Columns.Cast(Of DataColumn)().[Select](Function(x) x.ColumnName)
        sb.AppendLine(String.Join(",", columnNames))

        For Each row As DataRow In table.Rows
            Dim fields = row.ItemArray.[Select](Function(field As Object) As String
                                                    If TypeOf field Is String Then
                                                        ' Only String values are quoted, with embedded
                                                        ' quotes doubled, so commas inside text stay in one
                                                        ' field; for example, say "hi" is written as "say
                                                        ' ""hi""".
                                                        Return """" & field.ToString().Replace("""", """""") & """"
                                                    Else
                                                        ' Non-string values use their default ToString, so
                                                        ' DBNull becomes an empty field and numbers follow
                                                        ' the current culture's formatting.
                                                        Return field.ToString()
                                                    End If
                                                End Function)
            sb.AppendLine(String.Join(",", fields))
        Next

        ' False overwrites any existing file rather than appending to it.
        Using writer = New StreamWriter(filepath & table.TableName & ".csv", False)
            writer.Write(sb.ToString())
        End Using
    End Sub

    ''' <summary>Checks that all the results files are not in use.</summary>
    Public Shared Function verifyAllOutputFilesClosed() As Boolean
        Dim dm = clsMain.dataManager
        Dim msg As String = ""
        ' These names must stay in step with the tables that writeAdjudicationResults writes, or a
        ' locked output file could go undetected.
        Dim filename As String = dm.OutputDirectory & dm.ResultDataSet.UnitHistory.TableName & ".csv"
        msg += checkFile(filename)
        filename = dm.OutputDirectory & dm.ResultDataSet.LognodeSupplyHistory.TableName & ".csv"
        msg += checkFile(filename)
        filename = dm.OutputDirectory & dm.ResultDataSet.LognodeTransportHistory.TableName & ".csv"
        msg += checkFile(filename)
        filename = dm.OutputDirectory & dm.ResultDataSet.SupplyRequests.TableName & ".csv"
        msg += checkFile(filename)
        filename = dm.OutputDirectory & dm.ResultDataSet.ScriptedIncrementDeliveries.TableName & ".csv"
        msg += checkFile(filename)
        filename = dm.OutputDirectory & dm.ResultDataSet.PipelineDeliveries.TableName & ".csv"
        msg += checkFile(filename)
        filename = dm.OutputDirectory & dm.ResultDataSet.TransportDeliveries.TableName & ".csv"
        msg += checkFile(filename)
        filename = dm.OutputDirectory & dm.ResultDataSet.ArcHistory.TableName & ".csv"
        msg += checkFile(filename)
        filename = dm.OutputDirectory & dm.ResultDataSet.DeliveryArcs.TableName & ".csv"
        msg += checkFile(filename)
        filename = dm.OutputDirectory & dm.ResultDataSet.PipelineHistory.TableName & ".csv"
        msg += checkFile(filename)
        ' Every locked file is reported together in one message rather than stopping at the first.
        If msg <> "" Then
            MsgBox("The output file(s) below are open in another application or not accessible.  Please close them and try to save again." & Environment.NewLine & msg)
            Return False
        End If
        Return True
    End Function

    ''' <summary>Checks whether the specified output file is not in use.</summary>
    Private Shared Function checkFile(filePath As String) As String
        Dim fs As FileStream = Nothing
        Try
            ' FileMode.Open with no access or share arguments asks for read-write access and no
            ' sharing, so the call fails if another process holds the file; a missing file is
            ' skipped and counts as available.
            If File.Exists(filePath) Then fs = File.Open(filePath, FileMode.Open)
        Catch ex As IOException
            Return Environment.NewLine & ex.Message
        Catch ex As UnauthorizedAccessException
            Return Environment.NewLine & ex.Message
        Finally
            If fs IsNot Nothing Then
                fs.Close()
            End If
        End Try
        ' An empty string means the file is free or absent, which lets the caller concatenate the
        ' results and test for empty.
        Return String.Empty
    End Function
End Class
End Namespace
