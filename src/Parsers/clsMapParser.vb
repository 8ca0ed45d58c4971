' Builds map definitions from the maps CSV and adds each complete one to dm.Maps. A row gives a
' name, an optional description, the latitude and longitude of the lower-left and upper-right
' corners, and the path of an image file that must exist on disk. Fields are checked in column
' order, and the first failure skips the row, so a map is added only after every check has passed.
' Warnings accumulate in errorMsgs.
Imports LAWST.Functions.clsStringFunctions
Imports LAWST.Enumerations

Namespace Parsers
Public Class clsMapParser

    ''' <summary>
    ''' Method used to parse the maps CSV file and save the values in the data manager.
    ''' </summary>
    ''' <param name="dm">Data manager reference</param>
    ''' <param name="errorMsgs">A return string containing what, if any, warning errors were encountered when parsing the maps file.</param>
    ''' <remarks></remarks>
    Public Sub parseMapCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)
        Dim line() As String
        Dim msg As String
        Dim m As clsMap = Nothing
        Dim img As System.Drawing.Image = Nothing
        ' Row counter for messages; the header is row 1, so data starts at row 2.
        Dim x As Integer = 1

        ' Open the file to read from.
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.MapsFilename)
            MyReader.HasFieldsEnclosedInQuotes = True
            MyReader.SetDelimiters(",")

            'Skip the line containing the field names/column heads
            line = MyReader.ReadFields()

            While Not MyReader.EndOfData
                Try
                    x = x + 1
                    line = MyReader.ReadFields()

                    ' All seven columns must be present, including the description column, which
                    ' may be empty, because later checks index up to column 6.
                    If line.Count < 7 Then
                        errorMsgs &= "Map defined on row " & x.ToString & " does not have the minimum number of required fields defined.  This map will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If

                    'Name
                    m = New clsMap

                    msg = verifyDataExistsInString("Map", "Name", x, line, 0)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This map will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    m.Name = line(0)

                    ' The first map with a given name wins; later rows with the same name are
                    ' skipped.
                    If dm.Maps.Contains(line(0)) Then
                        errorMsgs &= (m.Name & ": Map duplicately defined.  Only first map will be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If

                    'Description (optional)
                    If Not line(1) Is Nothing Then
                        m.Description = (line(1))
                    End If

                    'Lower-Left Latitude
                    msg = verifyDataExistsInString("Maps", "Lower-Left Latitude", x, line, 2)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This map will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    ' Latitudes are checked against -90 and 90 and longitudes against -180 and
                    ' 180; any failing coordinate drops the whole map.
                    msg = verifyValidNumericValueInString("Maps", "Lower-Left Latitude", x, line, 2, -90, 90)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This map will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    ' The lower-left corner supplies the southern latitude and western longitude,
                    ' and the upper-right corner supplies the northern and eastern edges.
                    m.SouthernMostLatitude = Double.Parse(line(2))

                    'Lower-Left Longitude
                    msg = verifyDataExistsInString("Maps", "Lower-Left Longitude", x, line, 3)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This map will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    msg = verifyValidNumericValueInString("Maps", "Lower-Left Longitude", x, line, 3, -180, 180)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This map will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    m.WesternMostLongitude = Double.Parse(line(3))

                    'Upper-Right Latitude
                    msg = verifyDataExistsInString("Maps", "Upper-Right Latitude", x, line, 4)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This map will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    msg = verifyValidNumericValueInString("Maps", "Upper-Right Latitude", x, line, 4, -90, 90)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This map will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    m.NorthernMostLatitude = Double.Parse(line(4))

                    'Upper-Right Longitude
                    msg = verifyDataExistsInString("Maps", "Upper-Right Longitude", x, line, 5)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This map will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    msg = verifyValidNumericValueInString("Maps", "Upper-Right Longitude", x, line, 5, -180, 180)
                    If msg <> "" Then
                        errorMsgs &= (msg & "  This map will not be loaded." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    m.EasternMostLongitude = Double.Parse(line(5))

                    'Image file
                    msg = verifyDataExistsInString("Map", "Image File", x, line, 6)
                    If msg <> "" Then
                        errorMsgs &= msg & "  This map will not be loaded." & vbNewLine & vbNewLine
                        Continue While
                    End If
                    ' The path is checked as written, so a relative path is resolved against the
                    ' process's current directory.
                    If Not System.IO.File.Exists(line(6)) Then
                        errorMsgs &= (m.Name & ": Image file, " & line(6) & ", does not exist." & vbNewLine & vbNewLine)
                        Continue While
                    End If
                    m.ImageFileName = line(6)

                    ' Only reached when every check passed, so dm.Maps never receives a partly
                    ' filled map.
                    dm.Maps.Add(m)

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' Malformed lines go to a message box instead of errorMsgs, and reading
                    ' continues with the next line.
                    MsgBox("Line " & ex.LineNumber.ToString & " is not valid and will be skipped.")
                Catch ex As ArgumentException
                    errorMsgs &= ex.Message & vbNewLine & vbNewLine
                Catch ex As Exception
                    ' Other exceptions append their message without the blank-line separator used
                    ' by the other warnings.
                    errorMsgs &= ex.Message
                End Try
            End While
        End Using

    End Sub

End Class
End Namespace
