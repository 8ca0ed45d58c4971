' Reads a comma-separated unit script file named by dm and applies each row to the script of a
' unit that already exists in dm. Each data row names a unit, a day index and a field, followed by
' one or two values. The row is checked step by step, and any failure appends a message to
' errormsgs and moves on to the next row, so loading never stops early. Most fields are written
' from the given day through the last day of the game. Rows are applied in file order, so a later
' row can overwrite days set by an earlier one. Units, postures, classes, supply types and
' logistics nodes are all looked up in collections held by dm, which must be filled before this
' runs.
Imports LAWST.Enumerations
Imports LAWST.Enumerations.clsEnumerations
Imports LAWST.Functions.clsStringFunctions
Imports LAWST.Functions

Namespace Parsers
    Public Class clsUnitScriptParser

        ''' <summary>
        ''' errormsgs is only ever appended to, so messages from earlier loads stay in front. Most
        ''' messages end with a blank line so that each one stands apart when shown.
        ''' </summary>
        Public Sub parseUnitScriptCSVFile(ByRef dm As clsDataManager, ByRef errormsgs As String)

            Dim coord As clsCoordinate
            Dim date_index As Integer
            Dim line_fields As String()
            Dim index As Integer
            Dim text As String
            ' ln starts at 1 for the header row and is raised before each ReadFields, so it
            ' matches the file's row number as long as each record sits on one physical line.
            Dim ln As Integer = 1
            ' These are reassigned on every row that passes the unit lookup; each row finds its
            ' unit again and relies on nothing left over from the row before.
            Dim currentUnitScript As clsUnitScript = Nothing
            Dim currentSupply As clsSupplyType = Nothing
            Dim currentLN As clsLogNode = Nothing
            Dim currentUnit As clsUnit = Nothing

            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.UnitScriptsFilename)
                ' A quoted field may contain commas, and the quotes are removed from the values
                ' returned.
                MyReader.HasFieldsEnclosedInQuotes = True
                MyReader.SetDelimiters(",")

                'read the header
                MyReader.ReadFields()

                While Not MyReader.EndOfData
                    ' The Try sits inside the loop, so an exception on one row is recorded and the
                    ' loop carries on with the next row.
                    Try

                        ln = ln + 1
                        line_fields = MyReader.ReadFields

                        ' Four fields is the minimum for every row: unit name, day, field name and
                        ' one value. Location, supply increment and logistics node rows check for
                        ' a fifth field below.
                        If line_fields.Count < 4 Then
                            errormsgs = errormsgs & "Unit script defined on row " & ln.ToString & _
                                " does not have the minimum number of required fields defined.  This unit script will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        ' The verify helpers return an empty string when the check passes and an
                        ' error text when it fails, so any non-empty result rejects the row.
                        text = verifyDataExistsInString("Unit Script", "Unit Name", ln, line_fields, 0)
                        If Not text = "" Then
                            errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        'find the unit
                        If dm.Units.Contains(line_fields(0)) Then
                            ' The setters further down work on the script returned by this unit's
                            ' UnitScript property.
                            currentUnit = dm.Units(line_fields(0))
                            currentUnitScript = currentUnit.UnitScript
                        Else
                            errormsgs = errormsgs & line_fields(0) & ": Invalid unit name in unit script file.  This field will be ignored." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        'get the date index
                        text = verifyDataExistsInString("Unit Script", "Day", ln, line_fields, 1)
                        If Not text = "" Then
                            errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        ' This first accepts any numeric day from 0 upward; the whole-number test
                        ' comes next.
                        text = verifyValidNumericValueInString("Unit Script", "Day", ln, line_fields, 1, 0.0, Double.PositiveInfinity)
                        If Not text = "" Then
                            errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        ' For example "2.5" passes the numeric range check above but fails
                        ' TryParse, so the row is rejected as not a whole day.
                        If Not Integer.TryParse(line_fields(1), date_index) Then
                            errormsgs = errormsgs & "Unit scripted day on row " & ln.ToString & ", " & line_fields(1) & " is not a whole number.  This unit script will not be loaded." & vbCrLf & vbCrLf
                            Continue While
                        End If
                        ' Days are zero-based indices. With a GameDuration of 30, days 0 to 29 are
                        ' accepted and day 30 is rejected.
                        If date_index > dm.GameDuration - 1 Then
                            errormsgs = errormsgs & "Unit scripted day, " & date_index.ToString & " is greater than the game duration.  This script will not be loaded and will be lost if the game is saved." & vbCrLf & vbCrLf
                            Continue While
                        End If

                        'now check the rest of the lines
                        Select Case CInt(getUnitScriptFieldEnumFromString(line_fields(2))) - 1

                            'case is unit script location
                            Case 0
                                ' Each Case value is the field enum's integer value minus one, so
                                ' an enum value of 1 lands in Case 0. A location needs latitude in
                                ' column 3 and longitude in column 4, hence five fields.
                                If line_fields.Count < 5 Then
                                    errormsgs = errormsgs & "Unit script defined on row " & ln.ToString & _
                                        " does not have the minimum number of required fields defined.  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' A bad location does not skip the row. Instead locIsInvalid makes
                                ' the loop below store Nothing for every remaining day, which
                                ' clears any location set earlier from that day on.
                                Dim locIsInvalid As Boolean = False

                                ' A missing latitude marks the location invalid but does not add a
                                ' message here.
                                If Not verifyDataExistsInString("Unit Script", "Latitude", ln, line_fields, 3) = "" Then
                                    locIsInvalid = True
                                End If

                                If Not locIsInvalid Then
                                    text = verifyValidNumericValueInString("Unit Script", " Latitude", ln, line_fields, 3, -90, 90)
                                    If Not text = "" Then
                                        errormsgs = errormsgs & text & "  The unit will be assigned no location." & vbCrLf & vbCrLf
                                        locIsInvalid = True
                                    End If
                                End If

                                ' OrElse skips the longitude check once the latitude has already
                                ' failed.
                                If locIsInvalid OrElse Not verifyDataExistsInString("Unit Script", "Longitude", ln, line_fields, 4) = "" Then
                                    locIsInvalid = True
                                End If

                                If Not locIsInvalid Then
                                    text = verifyValidNumericValueInString("Unit Script", "Longitude", ln, line_fields, 4, -180, 180)
                                    If Not text = "" Then
                                        errormsgs = errormsgs & text & "  This unit will be assigned no location." & vbCrLf & vbCrLf
                                        locIsInvalid = True
                                    End If
                                End If

                                ' For example, with a GameDuration of 10 and day 3, indices 3 to 9
                                ' are written. A later row for the same unit with day 6 rewrites 6
                                ' to 9, and a later row with day 1 rewrites 1 to 9.
                                For index = date_index To dm.GameDuration - 1
                                    If Not locIsInvalid Then
                                        ' The constructor receives longitude (column 4) first and
                                        ' latitude (column 3) second.
                                        coord = New clsCoordinate(Double.Parse(line_fields(4)), Double.Parse(line_fields(3)))
                                    Else
                                        coord = Nothing
                                    End If
                                    currentUnitScript.setLocation(index, coord)
                                Next

                                'case is unit script strength
                            Case 1
                                'check to see if the unit script strength is missing

                                text = verifyDataExistsInString("Unit Script", "Strength", ln, line_fields, 3)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' 0.0 and 1.0 are passed as the bounds of the range check, so for
                                ' example a strength of 1.5 rejects the row.
                                text = verifyValidNumericValueInString("Unit Script", "Strength", ln, line_fields, 3, 0.0, 1.0)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                For index = date_index To dm.GameDuration - 1
                                    currentUnitScript.setStrength(index, Double.Parse(line_fields(3)))
                                Next

                                'case is unit script posture
                            Case 2
                                'check to see if the unit script posture is missing

                                text = verifyDataExistsInString("Unit Script", "Posture", ln, line_fields, 3)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' The posture must be a key in dm.Postures. The object stored for
                                ' each day is the one held in that collection, not the text.
                                If Not dm.Postures.Contains(line_fields(3)) Then
                                    errormsgs = errormsgs & line_fields(3) & ": Invalid posture in unit script file.  This field will be ignored." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                For index = date_index To dm.GameDuration - 1
                                    currentUnitScript.setPosture(index, dm.Postures(line_fields(3)))
                                Next

                                'case is unit script consumption class
                            Case 3
                                'check for a missing consumption class
                                text = verifyDataExistsInString("Unit Script", "Consumption Class", ln, line_fields, 3)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' The class name must be a key in dm.ConsumptionClasses. An
                                ' unknown name drops the whole row, so earlier assignments stay in
                                ' place.
                                If Not dm.ConsumptionClasses.Contains(line_fields(3)) Then
                                    errormsgs = errormsgs & line_fields(3) & ": Invalid consumption class in unit script file.  This field will be ignored." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                For index = date_index To dm.GameDuration - 1
                                    currentUnitScript.setConsumptionClass(index, dm.ConsumptionClasses(line_fields(3)))
                                Next


                                'case is unit script prioritization class
                            Case 4
                                'check for a missing prioritization class
                                text = verifyDataExistsInString("Unit Script", "Prioritization Class", ln, line_fields, 3)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' The class is looked up in dm.SupplyPrioritizationClasses, and
                                ' the same object is stored for every day from date_index on.
                                If Not dm.SupplyPrioritizationClasses.Contains(line_fields(3)) Then
                                    errormsgs = errormsgs & line_fields(3) & ": Invalid prioritization class in unit script file.  This field will be ignored." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                For index = date_index To dm.GameDuration - 1
                                    currentUnitScript.setPrioritizationClass(index, dm.SupplyPrioritizationClasses(line_fields(3)))
                                Next


                                'case is unit script supply increment
                            Case 6
                                ' A supply increment needs the supply type in column 3 and the
                                ' quantity in column 4.
                                If line_fields.Count < 5 Then
                                    errormsgs = errormsgs & "Unit script defined on row " & ln.ToString & _
                                       " does not have the minimum number of required fields defined.  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                text = verifyDataExistsInString("Unit Script", "Supply Increment - Supply Type", ln, line_fields, 3)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                If Not dm.SupplyTypes.Contains(line_fields(3)) Then
                                    errormsgs = errormsgs & line_fields(3) & ": Invalid supply type in unit script file.  This field will be ignored." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' The supply type is resolved before the quantity is checked. If
                                ' the quantity then fails, the row is skipped and this value is
                                ' not used.
                                currentSupply = dm.SupplyTypes(line_fields(3))

                                text = verifyDataExistsInString("Unit Script", "Supply Increment - Quantity", ln, line_fields, 4)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                text = verifyValidNumericValueInString("Unit Script", "Supply Increment - Quantity", ln, line_fields, 4, 0.0, Double.PositiveInfinity)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' Unlike the other fields, an increment is recorded only on
                                ' date_index and not on the days after it.
                                currentUnitScript.setSupplyIncrement(date_index, currentSupply, Double.Parse(line_fields(4)))

                                'case is unit script logistics node
                            Case 5
                                ' This case appears after Case 6 in the file, but Select Case
                                ' matches by value, so the order of the cases does not matter. The
                                ' row needs a supply type in column 3 and a supplying node in
                                ' column 4.
                                If line_fields.Count < 5 Then
                                    errormsgs = errormsgs & "Unit script defined on row " & ln.ToString & _
                                        " does not have the minimum number of required fields defined.  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                text = verifyDataExistsInString("Unit Script", "Logistics Node - Supply Type", ln, line_fields, 3)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                If Not dm.SupplyTypes.Contains(line_fields(3)) Then
                                    errormsgs = errormsgs & line_fields(3) & ": Invalid supply type in unit script file.  This field will be ignored." & vbCrLf & vbCrLf
                                    Continue While
                                End If
                                text = verifyDataExistsInString("Unit Script", "Logistics Node - Supplying Node", ln, line_fields, 4)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                If Not dm.LogNodes.Contains(line_fields(4)) Then
                                    errormsgs = errormsgs & line_fields(4) & ": Invalid supplying unit assigned in unit script file.  This field will be ignored." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' Both lookups run only after both names have been confirmed in
                                ' their collections.
                                currentSupply = dm.SupplyTypes(line_fields(3))
                                currentLN = dm.LogNodes(line_fields(4))

                                'iterate over all days and set the logistics node
                                For index = date_index To dm.GameDuration - 1
                                    ' The node is stored for each day together with the supply
                                    ' type it serves.
                                    currentUnitScript.setSupplyingLogNodeBySupplyType(index, currentSupply, currentLN)
                                Next

                                'case required days of supply
                            Case 8
                                text = verifyDataExistsInString("Unit Script", "Required Days Of Supply", ln, line_fields, 3)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                text = verifyValidNumericValueInString("Unit Script", "Required Days Of Supply", ln, line_fields, 3, 0.0, Double.PositiveInfinity)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' A value of 0 passes the range check but writes nothing, so those
                                ' days keep whatever value they held before.
                                If Double.Parse(line_fields(3)) > 0 Then
                                    'assign to all days
                                    For index = date_index To dm.GameDuration - 1
                                        currentUnitScript.setRequiredDaysOfSupply(index, Double.Parse(line_fields(3)))
                                    Next
                                End If

                                'case unit script domain
                            Case 7
                                text = verifyDataExistsInString("Unit Script", "Domain", ln, line_fields, 3)
                                If Not text = "" Then
                                    errormsgs = errormsgs & text & "  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                ' Comparing with Nothing tests for the enum's default value. This
                                ' code treats that value as an unrecognised domain and rejects the
                                ' row.
                                If getDomainEnumFromString(line_fields(3)) = Nothing Then
                                    errormsgs = errormsgs & line_fields(3) & ": Invalid domain enumeration for on row " & ln.ToString & " of the unit script file.  This unit script will not be loaded." & vbCrLf & vbCrLf
                                    Continue While
                                End If

                                'assign to all days
                                For index = date_index To dm.GameDuration - 1
                                    ' The domain text is converted again for each day, and the
                                    ' same enum value is stored from date_index to the last day.
                                    currentUnitScript.setDomain(index, getDomainEnumFromString(line_fields(3)))
                                Next

                            Case Else
                                ' An unknown field name is reported. Nothing follows the Select,
                                ' so the row ends here without any change to the script.
                                errormsgs = errormsgs & line_fields(2) & ": Invalid field in unit script file.  This field will be ignored." & vbCrLf & vbCrLf
                        End Select

                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        ' ex.LineNumber is the line reported by the parser, not ln.
                        errormsgs = errormsgs & "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbCrLf & vbCrLf

                    Catch ex As ArgumentException
                        ' The message of any ArgumentException raised while handling the row is
                        ' appended, followed by a blank line.
                        errormsgs = errormsgs & ex.Message & vbCrLf & vbCrLf
                    Catch ex As Exception
                        ' Any other exception adds its message with no line break after it, so the
                        ' next message runs straight on from it.
                        errormsgs = errormsgs & ex.Message
                    End Try
                End While
            End Using
        End Sub
    End Class
End Namespace
