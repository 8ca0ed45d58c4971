' Loads arcs from a comma-separated file into the data manager, collecting problems as text
' instead of stopping at the first one. Each row after the header becomes one arc, with a name,
' description, two end nodes, mode, length, maximum speed and optional pairs of intermediate
' latitude and longitude. A row is dropped if its name or an end node is missing or unknown, or if
' its name repeats an earlier row. A bad mode, length, speed or point value instead falls back to
' a derived value, a default value or omission. dm.Nodes must already hold the nodes, since every
' end node is looked up there by name.
Imports Microsoft.VisualBasic
Imports System
Imports LAWST.Functions
Imports LAWST.Enumerations.clsEnumerations

Namespace Parsers
    Public Class clsArcParser

        ''' <summary>
        ''' Appends accepted arcs to dm.Arcs and problems to errorMsgs. errorMsgs is only ever
        ''' appended to, so any earlier text from the caller stays in front, and most messages end
        ''' with a blank line.
        ''' </summary>
        Public Sub parseArcCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)
            Dim arcs As clsArc = Nothing
            Dim networkMode As eNetworkMode
            Dim interCoord As clsCoordinate = Nothing
            Dim dataFields() As String
            Dim ndx As Integer
            Dim errorMsg As String
            Dim nwm As eNetworkMode
            ' Counts file rows with the header as row 1, so the first data row is reported as row
            ' 2.
            Dim lineCtr As Integer = 1
            Dim skipArc As Boolean
            Dim csvParser As Microsoft.VisualBasic.FileIO.TextFieldParser

            errorMsg = ""
            csvParser = New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.ArcsFilename)
            Try
                ' Quoted fields may contain commas without being split.
                csvParser.HasFieldsEnclosedInQuotes = True
                csvParser.SetDelimiters(",")
                ' Reads and discards the header row.
                csvParser.ReadFields()
                While Not csvParser.EndOfData
                    Try
                        ' The counter is incremented before the read, so it matches the row just
                        ' read even when that row is later rejected.
                        lineCtr = lineCtr + 1
                        dataFields = csvParser.ReadFields
                        ' A row needs at least fields 0 to 5, name through length; shorter rows
                        ' are reported and skipped.
                        If dataFields.Count < 6 Then
                            errorMsgs = errorMsgs & "Arc defined on row " & lineCtr.ToString & " does not have the minimum number of required fields defined.  This arc will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If
                        ' Each row gets a fresh arc that reaches dm.Arcs only at the final Add, so
                        ' every Continue While before that discards it.
                        arcs = New clsArc
                        errorMsg = verifyDataExistsInString("Arc", "Name", lineCtr, dataFields, 0)
                        If errorMsg <> "" Then
                            errorMsgs = errorMsgs & errorMsg & "  This arc will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        Else
                            arcs.Name = dataFields(0)
                            ' The first row with a given name wins; later rows with the same name
                            ' are reported and skipped.
                            If dm.Arcs.Contains(arcs.Name) Then
                                errorMsgs = errorMsgs & arcs.Name & ": Arc duplicately defined.  Only first arc with this name will be loaded." & vbCrLf & vbCrLf
                                Continue While
                            End If
                        End If
                        If dataFields(1) IsNot Nothing Then
                            arcs.Description = dataFields(1)
                        End If
                        errorMsg = verifyDataExistsInString("Arc", "Node 1", lineCtr, dataFields, 2)
                        If errorMsg <> "" Then
                            errorMsgs = errorMsgs & arcs.Name & ": " & errorMsg & "  This arc will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        Else
                            ' An unknown end node drops the whole arc, and the message names the
                            ' missing node rather than the arc.
                            If Not dm.Nodes.Contains(dataFields(2)) Then
                                errorMsgs = errorMsgs & dataFields(2) & ": Invalid starting node provided to arc.  This arc will not be loaded." & vbCrLf & vbCrLf
                                Continue While
                            End If
                            arcs.Node1 = dm.Nodes(dataFields(2))
                        End If
                        errorMsg = verifyDataExistsInString("Arc", "Node 2", lineCtr, dataFields, 3)
                        If errorMsg <> "" Then
                            errorMsgs = errorMsgs & arcs.Name & ": " & errorMsg & "  This arc will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        Else
                            If Not dm.Nodes.Contains(dataFields(3)) Then
                                errorMsgs = errorMsgs & dataFields(3) & ": Invalid ending node provided to arc.  This arc will not be loaded." & vbCrLf & vbCrLf
                                Continue While
                            End If
                            arcs.Node2 = dm.Nodes(dataFields(3))
                        End If
                        ' The mode is resolved only after both end nodes are set. A missing mode
                        ' and a mode rejected by validateMode both fall back to
                        ' calculateValidMode, and the chosen mode is reported.
                        errorMsg = verifyDataExistsInString("Arc", "Mode", lineCtr, dataFields, 4)
                        If errorMsg <> "" Then
                            networkMode = arcs.calculateValidMode
                            errorMsgs = errorMsgs & arcs.Name & ": This arc's mode will be set to " & networkMode.ToString & "." & vbCrLf & vbCrLf
                            arcs.Mode = networkMode
                        Else
                            nwm = getNetworkModeEnumFromString(dataFields(4))
                            If arcs.validateMode(nwm) Then
                                arcs.Mode = nwm
                            Else
                                networkMode = arcs.calculateValidMode
                                errorMsgs = errorMsgs & nwm.ToString & ": The mode for arc " & arcs.Name & " is invalid.  It will be set to " & networkMode.ToString() & "." & vbCrLf & vbCrLf
                                arcs.Mode = networkMode
                            End If
                        End If
                        ' Intermediate points start at field 7 as latitude, longitude pairs, and
                        ' the loop runs only while a full pair fits. With 10 fields, indexes 7 and
                        ' 8 are read, then ndx becomes 9 and 10 > 10 fails, so a lone trailing
                        ' field 9 is ignored.
                        ndx = 7
                        While dataFields.Count > ndx + 1 'only do this if we have defined intermediate coords
                            ' A missing field in a pair ends the scan of points for this row.
                            If dataFields(ndx) Is Nothing Or dataFields(ndx + 1) Is Nothing Then Exit While
                            interCoord = New clsCoordinate

                            ' Latitude is checked against -90 to 90 and longitude against -180 to
                            ' 180. A bad value in either drops only that pair, and ndx still
                            ' advances by 2 so the next pair is tried.
                            errorMsg = verifyValidNumericValueInString("Arc", "Latitude", lineCtr, dataFields, ndx, -90.0#, 90.0#)
                            If errorMsg <> "" Then
                                errorMsgs = errorMsgs & arcs.Name & ": " & errorMsg & "  This intermediate point will not be loaded." & vbCrLf & vbCrLf
                                ndx = ndx + 2
                            Else
                                interCoord.Latitude = Double.Parse(dataFields(ndx))
                                errorMsg = verifyValidNumericValueInString("Arc", "Longitude", lineCtr, dataFields, ndx + 1, -180.0#, 180.0#)
                                If errorMsg <> "" Then
                                    errorMsgs = errorMsgs & arcs.Name & ": " & errorMsg & "  This intermediate point will not be loaded." & vbCrLf & vbCrLf
                                    ndx = ndx + 2
                                Else
                                    interCoord.Longitude = Double.Parse(dataFields(ndx + 1))
                                    arcs.addIntermediateCoord(interCoord)
                                    ndx = ndx + 2
                                End If
                            End If
                        End While

                        ' The length in field 5 is used as given only when it parses to a positive
                        ' number. A missing field or a zero or negative value such as "-3" falls
                        ' back to calculateTrueLength silently, while blank or non-numeric text
                        ' falls back with a message. Intermediate points have already been added
                        ' by the time calculateTrueLength runs.
                        skipArc = False

                        If dataFields(5) Is Nothing Then
                            skipArc = True
                        Else
                            If dataFields(5) = "" Or Not IsNumeric(dataFields(5)) Then
                                errorMsgs = errorMsgs & arcs.Name & ": No or non-numeric value provided for arc length.  The arc length will be calculated." & vbCrLf & vbCrLf
                                skipArc = True

                            Else
                                If Double.Parse(dataFields(5)) <= 0.0# Then skipArc = True
                            End If
                        End If
                        If skipArc Then
                            arcs.calculateTrueLength()
                        Else
                            arcs.TrueLength = Double.Parse(dataFields(5))
                        End If

                        ' The maximum speed in field 6 defaults to 20 whenever either check
                        ' returns a message, the second using the range 0 to positive infinity.
                        ' These messages carry no arc-name prefix.
                        errorMsg = verifyDataExistsInString("Arc", "Speed", lineCtr, dataFields, 6)
                        If errorMsg <> "" Then
                            errorMsgs = errorMsgs & errorMsg & "  It will default to " & 20.0#.ToString & "." & vbCrLf & vbCrLf
                            arcs.MaxSpeed = 20.0#
                        Else
                            errorMsg = verifyValidNumericValueInString("Arc", "Speed", lineCtr, dataFields, 6, 0.0#, Double.PositiveInfinity)
                            If errorMsg <> "" Then
                                errorMsgs = errorMsgs & errorMsg & "  It will default to " & 20.0#.ToString & "." & vbCrLf & vbCrLf
                                arcs.MaxSpeed = 20.0#
                            Else
                                arcs.MaxSpeed = Double.Parse(dataFields(6))
                            End If
                        End If
                        ' Only rows that passed every rejecting check reach this line.
                        dm.Arcs.Add(arcs)
                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        ' A row the parser cannot split, such as one with an unmatched quote, is
                        ' reported with the parser's own line number, and the loop moves on to the
                        ' next row.
                        errorMsgs = errorMsgs & "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbCrLf & vbCrLf
                    Catch ex As ArgumentException
                        ' An ArgumentException or any other exception raised while handling a row
                        ' adds its message, and the loop goes on to the next row, so one bad row
                        ' does not end the load.
                        errorMsgs = errorMsgs & ex.Message & vbCrLf & vbCrLf
                    Catch ex As Exception
                        errorMsgs = errorMsgs & ex.Message
                    End Try
                End While
            Finally
                ' Disposing closes the file even when an exception escapes the read loop.
                If csvParser IsNot Nothing Then
                    CType(csvParser, IDisposable).Dispose()
                End If
            End Try

        End Sub

    End Class

End Namespace
