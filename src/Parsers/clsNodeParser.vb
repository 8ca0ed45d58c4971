#Region " Imports "

Imports LAWST.Classes
Imports LAWST.Functions
Imports LAWST.Enumerations
Imports Microsoft.VisualBasic.FileIO
Imports System.Windows.Forms.DataVisualization.Charting

#End Region ' Imports

Namespace Parsers
''' <summary>
''' Reads the node CSV named by dm.NodesFilename into dm.Nodes, one node per record after the
''' header. A row that fails a name, duplicate or coordinate check is skipped. A missing or unknown
''' domain falls back to LAND and the row is still loaded.
''' </summary>
Public Class clsNodeParser

    ''' <summary>
    ''' Parse a CSV or table records and store the results in a Data Manager object.
    ''' </summary>
    ''' <param name="dm">The data manager that names the CSV file to be parsed and receives the results.</param>
    ''' <param name="errorMsgs">Any warnings or notes that should be reported to the calling method.  This string will be prepopulated with what is reported by the parser and will be appended by this method.</param>
    Public Sub parseNodeCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)

        ' The node object into which the CSV data will be held.
        Dim node As clsNode = Nothing
        Dim location As clsCoordinate = Nothing

        ' Counts records with the header as 1. The first data record is reported as row 2.
        Dim currentLine As Integer = 1

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser _
            (dm.NodesFilename)

            Dim fields As String()
            Dim errorMsg As String

            ' Set the delimiters to commas. 
            MyReader.HasFieldsEnclosedInQuotes = True
            MyReader.SetDelimiters(",")

            ' Skip the header.
            MyReader.ReadFields()

            While Not MyReader.EndOfData
                ' Each record has its own Try, so an exception drops only that row and reading
                ' goes on with the next one.
                Try
                    ' Read in the next record
                    currentLine += 1
                    fields = MyReader.ReadFields()

                    ' The checks below index fields 0 to 4 directly (name, description, latitude,
                    ' longitude, domain). Shorter rows are rejected here before any indexing.
                    If fields.Count < 5 Then
                        errorMsgs &= "Node defined on row " & currentLine.ToString & " does not have the minimum number of required fields defined.  This node will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    node = New clsNode

                    ' Validate the Name Field.
                    errorMsg = verifyDataExistsInString("Node", "Name", currentLine, fields, 0)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  This map will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    Else
                        node.Name = fields(0)
                    End If

                    ' Check if this node has already been defined. If so, only load the first instance of the node.
                    If dm.Nodes.Contains(fields(0)) Then
                        errorMsgs &= node.Name & ": Node duplicately defined.  Only first node will be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    ' Validate the Description Field.
                    If Not fields(1) Is Nothing Then node.Description = fields(1)

                    ' Validate the Location Field.
                    location = New clsCoordinate
                    ' Latitude
                    errorMsg = verifyDataExistsInString("Nodes", "Latitude", currentLine, fields, 2)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  This node will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    Else
                        ' Latitude must lie between -90 and 90.
                        errorMsg = verifyValidNumericValueInString("Nodes", " Latitude", currentLine, fields, 2, -90, 90)
                        If errorMsg <> "" Then
                            errorMsgs &= errorMsg & "  This node will not be loaded." & vbNewLine & vbNewLine
                            Continue While
                        Else
                            location.Latitude = Double.Parse(fields(2))
                        End If
                    End If
                    ' Longitude
                    errorMsg = verifyDataExistsInString("Nodes", "Longitude", currentLine, fields, 3)
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  This node will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    Else
                        ' The bounds are infinite, so only the numeric form of longitude is
                        ' checked.
                        errorMsg = verifyValidNumericValueInString("Nodes", "Longitude", currentLine, fields, 3, Double.NegativeInfinity, Double.PositiveInfinity)
                        If errorMsg <> "" Then
                            errorMsgs &= errorMsg & "  This node will not be loaded." & vbNewLine & vbNewLine
                            Continue While
                        Else
                            location.Longitude = Double.Parse(fields(3))
                        End If
                    End If
                    location.Longitude = Double.Parse(fields(3))
                    node.Location = location

                    ' Validate the Node Domain Field.
                    errorMsg = verifyDataExistsInString("Node", "Domain", currentLine, fields, 4)
                    ' A domain problem never drops the row. The node gets LAND and a warning is
                    ' added.
                    If errorMsg <> "" Then
                        errorMsgs &= errorMsg & "  It will be set to the default, " & getDomainStringFromEnum(eGameObjectDomain.LAND) & "." & vbNewLine & vbNewLine
                        node.Domain = eGameObjectDomain.LAND
                    Else
                        ' NULL_VALUE marks domain text that could not be matched to an enumeration
                        ' value.
                        If getDomainEnumFromString(fields(4)) = Nothing Then
                            errorMsgs &= fields(4) & ": Invalid domain enumeration for node " & node.Name & ".  It will be set to the default, " & getDomainStringFromEnum(eGameObjectDomain.LAND) & "." & vbNewLine & vbNewLine
                            node.Domain = eGameObjectDomain.LAND
                        Else
                            node.Domain = getDomainEnumFromString(fields(4))
                        End If
                    End If

                    ' A node is added only after every check passes. The duplicate test above
                    ' therefore sees only accepted nodes, and a rejected row does not block a
                    ' later row with the same name.
                    dm.Nodes.Add(node)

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
