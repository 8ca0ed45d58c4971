' Loads transportation asset types from a comma-separated file whose first row is a header, with
' one configuration per data row. parseTransAssetTypeCSVFile checks each row's name, category and
' availability, then passes the row to parseTransConfig, which builds the configuration from its
' fuel, speed, range and supply-capacity pairs. Rows that share a name are merged into one asset
' type in dm.TransAssetTypes, and each such row adds another configuration. Only the first row
' with that name that yields a configuration sets the description, category and availability.
' Problems never stop the load: each one is appended to errorMsgs as text, and the row is either
' skipped or given defaults.
Imports Microsoft.VisualBasic.FileIO
Imports LAWST.Functions.clsStringFunctions
Imports LAWST.Enumerations.clsEnumerations

Namespace Parsers
''' <summary>
''' Has no state: every member is Shared. The column constants fix the expected file layout, and
''' supply-type/capacity pairs start at LOADS_FIRST_COL and run to the end of the row.
''' </summary>
Public Class clsTransAssetTypeParser

    ''' <summary>
    ''' Zero-based positions of fields within the array that TextFieldParser.ReadFields returns for
    ''' one row.
    ''' </summary>
    Private Const NAME_COL As Integer = 0
    Private Const DESC_COL As Integer = 1
    Private Const CONFIG_NAME_COL As Integer = 2
    Private Const CAT_COL As Integer = 3
    Private Const AVAILABILITY_COL As Integer = 4
    Private Const FUEL_TYPE_COL As Integer = 5
    Private Const FUEL_EFF_COL As Integer = 6
    Private Const SPEED_COL As Integer = 7
    Private Const RANGE_COL As Integer = 8
    Private Const LOADS_FIRST_COL As Integer = 9

    ''' <summary>
    ''' Reads dm.TransAssetTypesFilename and adds to dm.TransAssetTypes. errorMsgs is only ever
    ''' appended to, so messages already in the string are kept. rowIndex counts the header as row
    ''' 1, so the first data row is reported as row 2.
    ''' </summary>
    Public Shared Sub parseTransAssetTypeCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)
        Dim theError As String
        Dim curAssets() As String = Nothing
        Dim rowIndex As Integer = 1
        Dim curTrans As clsTransportationAssetType = Nothing

        Using aParser As New FileIO.TextFieldParser(dm.TransAssetTypesFilename)
            aParser.HasFieldsEnclosedInQuotes = True
            aParser.SetDelimiters(",")
            aParser.ReadFields() 'This first row is a header.

            Do While Not aParser.EndOfData
                Try

                    ' The count goes up before the read, so it still advances when a row fails to
                    ' parse.
                    rowIndex += 1
                    curAssets = aParser.ReadFields()
                    ' This check guards the fixed-index lookups below. A row with exactly 8 fields
                    ' ends at SPEED_COL.
                    If curAssets.Count < 8 Then
                        errorMsgs &= "Transportation asset type defined on row " & rowIndex.ToString & " does not have the minimum number of required fields defined.  This transportation asset type will not be loaded." & vbNewLine & vbNewLine
                        ' GoTo Proceed jumps to the label at the end of the loop body and acts as
                        ' a continue to the next row. Leaving the Try this way runs no Catch.
                        GoTo Proceed
                    End If

                    Dim curDesc = ""
                    ' These defaults are used when the category or availability field is missing
                    ' or invalid. They matter only when a new type is created.
                    Dim curCategory As eTransAssetCategory = eTransAssetCategory.VEHICLE
                    Dim curAvailability As Double = 8
                    If curAssets(NAME_COL) Is Nothing Then
                        errorMsgs &= "Transportation asset type defined on row " & rowIndex.ToString & " has no name.  This transportation asset type will not be loaded." & vbNewLine & vbNewLine
                        GoTo Proceed
                    End If

                    theError = verifyDataExistsInString("Transportation Asset Type", "Name", rowIndex, curAssets, NAME_COL)
                    If theError <> "" Then
                        errorMsgs &= theError & "  This transportation asset type will not be loaded." & vbNewLine & vbNewLine
                        GoTo Proceed
                    End If

                    Dim curName = curAssets(NAME_COL)
                    If Not curAssets(DESC_COL) Is Nothing Then curDesc = curAssets(DESC_COL)
                    ' The configuration name is taken as given, without any check, and becomes the
                    ' configuration's Name in parseTransConfig.
                    Dim curConfig = curAssets(CONFIG_NAME_COL)

                    ' Category and availability are checked only for a name not yet in
                    ' dm.TransAssetTypes. For a repeated name these fields are ignored, because
                    ' the existing type keeps its values.
                    If Not dm.TransAssetTypes.Contains(curName) Then

                        theError = verifyDataExistsInString("Transportation Asset Type", "Category", rowIndex, curAssets, CAT_COL)
                        If theError <> "" Then
                            errorMsgs &= theError & "  It will be set to the default, " & getTransAssetCategoryStringFromEnum(eTransAssetCategory.VEHICLE) & "." & vbNewLine & vbNewLine
                        Else
                            ' Comparing an enum result with Nothing compares it with zero. So text
                            ' that maps to the enum's zero value is reported as invalid and the
                            ' default is kept. The lookup runs twice: once to test the value and
                            ' once to assign it.
                            If getTransAssetCategoryEnumFromString(curAssets(CAT_COL)) = Nothing Then
                                errorMsgs &= curAssets(CAT_COL).ToString & ": Invalid category assigned to transportation asset type on row " & rowIndex.ToString & ".  It will be set to the default, " & getTransAssetCategoryStringFromEnum(eTransAssetCategory.VEHICLE) & "." & vbNewLine & vbNewLine
                            Else
                                curCategory = getTransAssetCategoryEnumFromString(curAssets(CAT_COL))
                            End If
                        End If

                        theError = verifyDataExistsInString("Transportation Asset Type", "Availability", rowIndex, curAssets, AVAILABILITY_COL)
                        If theError <> "" Then
                            errorMsgs &= theError & "  It will be assigned the default value " & curAvailability.ToString & "." & vbNewLine & vbNewLine
                        Else
                            ' Availability must parse and lie within 0 to 24. For example, a value
                            ' of 30 falls outside that range, and the default of 8 is kept.
                            theError = verifyValidNumericValueInString("Transportation Asset Type", "Availability", rowIndex, curAssets, AVAILABILITY_COL, 0, 24)
                            If theError <> "" Then
                                errorMsgs &= theError & "  It will be assigned the default value " & curAvailability.ToString & "." & vbNewLine & vbNewLine
                            Else
                                curAvailability = Double.Parse(curAssets(AVAILABILITY_COL))
                            End If
                        End If

                    End If

                    ' The configuration is built before the type is created. This way a row whose
                    ' fuel type is rejected does not leave an asset type with no configurations in
                    ' dm.TransAssetTypes.
                    Dim curTransConfig As clsTransportationConfiguration = parseTransConfig(dm, curAssets, rowIndex, curName, curConfig, errorMsgs)
                    If curTransConfig Is Nothing Then GoTo Proceed

                    ' A repeated name reuses the existing type, so configurations from several
                    ' rows build up on one type.
                    If Not dm.TransAssetTypes.Contains(curName) Then
                        curTrans = New clsTransportationAssetType
                        curTrans.Name = curName
                        curTrans.Description = curDesc
                        curTrans.Availability = curAvailability
                        curTrans.Category = curCategory
                        dm.TransAssetTypes.Add(curTrans)
                    Else
                        curTrans = dm.TransAssetTypes(curName)
                    End If

                    'Object exists in database from an earlier version...needs to be removed.
                    If curTransConfig.Name = "SYSTEM GENERATED" Then
                        ' Searches from the end and removes only the last configuration named
                        ' SYSTEM GENERATED, so one earlier copy gives way to the new one.
                        For i As Integer = curTrans.Configurations.Count - 1 To 0 Step -1
                            If curTrans.Configurations(i).Name = "SYSTEM GENERATED" Then
                                curTrans.Configurations.RemoveAt(i)
                                Exit For
                            End If
                        Next
                    End If

                    ' The link runs both ways: the type lists the configuration, and the
                    ' configuration points back to its type.
                    curTrans.Configurations.Add(curTransConfig)
                    curTransConfig.TransportationAssetType = curTrans

                Catch ex As MalformedLineException
                    ' ex.LineNumber comes from the parser itself, not from rowIndex.
                    errorMsgs &= "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbNewLine & vbNewLine
                Catch ex As ArgumentException
                    ' This also catches ArgumentOutOfRangeException, including one thrown by the
                    ' second configuration constructor in parseTransConfig. The message is
                    ' reported and the row is skipped.
                    errorMsgs &= ex.Message & vbNewLine & vbNewLine
                Catch ex As Exception
                    ' Any other failure is reported together with the row's fields joined by
                    ' commas and the stack trace, and then the loop moves on.
                    Dim line As String = ""
                    If Not curAssets Is Nothing Then line = String.Join(",", curAssets)
                    errorMsgs &= "Error when reading transportation assets file." & vbNewLine & line & vbNewLine & "    Of type " & ex.GetType().ToString & vbNewLine & "    Error message: " & ex.Message & vbNewLine & "    For developers: " & ex.StackTrace & vbNewLine
                End Try
' Target of every GoTo above. It falls straight into Loop, so processing continues with the next
' row.
Proceed:
            Loop
        End Using

    End Sub

    ''' <summary>
    ''' Builds one configuration from curRow. It returns Nothing when a named fuel type is unknown
    ''' or is not a fuel, and the caller then skips the whole row. A missing or invalid numeric
    ''' field falls back to its initial value instead of rejecting the row.
    ''' </summary>
    Private Shared Function parseTransConfig(ByVal dm As clsDataManager, ByVal curRow As String(), ByVal rowIndex As Integer, ByVal transportName As String, ByVal opmodeName As String, ByRef errorMsgs As String) As clsTransportationConfiguration
        Dim initFuelEff As Double = 10
        Dim initSpeed As Double = 80
        Dim initMaxRange As Double = 300
        Dim theError As String
        Dim curTransConfig As clsTransportationConfiguration = Nothing
        Dim transFuel As clsSupplyType = Nothing
        ' A blank or missing fuel type is allowed and leaves transFuel as Nothing. Only a fuel
        ' that is actually named must exist in dm.SupplyTypes and have IsFuel set.
        If Not (curRow(FUEL_TYPE_COL) Is Nothing OrElse curRow(FUEL_TYPE_COL) = "") Then
            If Not dm.SupplyTypes.Contains(curRow(FUEL_TYPE_COL)) Then
                errorMsgs &= curRow(FUEL_TYPE_COL) & ": Transportation asset type, " & transportName & " has invalid supply type.  This transportation asset type won't be loaded." & vbNewLine & vbNewLine
                Return Nothing
            ElseIf Not dm.SupplyTypes(curRow(FUEL_TYPE_COL)).IsFuel Then
                errorMsgs &= curRow(FUEL_TYPE_COL) & ": Fuel type assiged to transportation asset type " & transportName & " is a valid supply type but is not a fuel.  This transportation asset type won't be loaded." & vbNewLine & vbNewLine
                Return Nothing
            Else
                transFuel = dm.SupplyTypes(curRow(FUEL_TYPE_COL))
            End If
        End If
        theError = verifyDataExistsInString("Transportation Asset Type", "Fuel Efficiency", rowIndex, curRow, FUEL_EFF_COL)
        If theError <> "" Then
            errorMsgs &= theError & "  This transportation asset type will be assigned the default value, " & initFuelEff.ToString & vbNewLine & vbNewLine
        Else
            ' With an upper bound of positive infinity, only the lower limit of 0 is enforced. The
            ' same holds for speed and range below.
            theError = verifyValidNumericValueInString("Transportation Asset Type", "Fuel Efficiency", rowIndex, curRow, FUEL_EFF_COL, 0, Double.PositiveInfinity)
            If theError <> "" Then
                errorMsgs &= theError & "  This transportation asset type will be assigned the default value, " & initFuelEff.ToString & vbNewLine & vbNewLine
            Else
                initFuelEff = Double.Parse(curRow(FUEL_EFF_COL))
            End If
        End If

        theError = verifyDataExistsInString("Transportation Asset Type", "Average Speed", rowIndex, curRow, SPEED_COL)
        If theError <> "" Then
            errorMsgs &= theError & "  This transportation asset type will be assigned the default value, " & initSpeed.ToString & vbNewLine & vbNewLine
        Else
            theError = verifyValidNumericValueInString("Transportation Asset Type", "Average Speed", rowIndex, curRow, SPEED_COL, 0, Double.PositiveInfinity)
            If theError <> "" Then
                errorMsgs &= theError & "  This transportation asset type will be assigned the default value, " & initSpeed.ToString & vbNewLine & vbNewLine
            Else
                initSpeed = Double.Parse(curRow(SPEED_COL))
            End If
        End If

        theError = verifyDataExistsInString("Transportation Asset Type", "Maximum Range", rowIndex, curRow, RANGE_COL)
        If theError <> "" Then
            errorMsgs &= theError & "  This transportation asset type will be assigned the default value, " & initMaxRange.ToString & vbNewLine & vbNewLine
        Else
            theError = verifyValidNumericValueInString("Transportation Asset Type", "Maximum Range", rowIndex, curRow, RANGE_COL, 0, Double.PositiveInfinity)
            If theError <> "" Then
                errorMsgs &= theError & "  This transportation asset type will be assigned the default value, " & initMaxRange.ToString & vbNewLine & vbNewLine
            Else
                initMaxRange = Double.Parse(curRow(RANGE_COL))
            End If
        End If


        Try
            curTransConfig = New clsTransportationConfiguration(opmodeName, String.Empty, transFuel, initFuelEff, initSpeed, Nothing, initMaxRange)
        Catch ex As ArgumentOutOfRangeException
            ' The constructor threw before it returned, so the configuration is made again with
            ' the range clamped to a day's travel, the range that the message names.
            curTransConfig = New clsTransportationConfiguration(opmodeName, String.Empty, transFuel, initFuelEff, initSpeed, Nothing, initSpeed * 24)
            ' The fallback range is initSpeed * 24; for example, a speed of 80 gives 1920 km. This
            ' second call is not guarded, so if it also throws, the exception reaches the caller's
            ' ArgumentException handler and the row is skipped. The change is reported only when
            ' the parameter named is MaxRange; for any other parameter the configuration is
            ' rebuilt without a message.
            If ex.ParamName = "MaxRange" Then errorMsgs &= "Transportation asset type " & transportName & ": " & ex.Message & "  Range set to " & curTransConfig.MaxRange & "km" & vbNewLine & vbNewLine
        End Try
        Dim curCol As Integer = LOADS_FIRST_COL
        ' Walks the row in supply-type/capacity pairs starting at column 9. The condition requires
        ' both columns of a pair, so with 12 fields the pair in columns 9–10 is read and the lone
        ' field 11 is ignored.
        Do While curRow.Count > curCol + 1
            ' The loop stops at the first pair with a null member, so no later pair is read. Or
            ' evaluates both operands, which stays in range because of the loop condition.
            If curRow(curCol) Is Nothing Or curRow(curCol + 1) Is Nothing Then Exit Do

            ' A pair with an empty or unknown supply type is skipped as a whole by advancing two
            ' columns.
            theError = verifyDataExistsInString("Transportation Asset Type", "Supply Type/Capacity", rowIndex, curRow, curCol)
            If theError <> "" Then
                errorMsgs &= theError & "  This pair will not be assigned to the transporation asset type." & vbNewLine & vbNewLine
                curCol += 2
            Else


                If Not dm.SupplyTypes.Contains(curRow(curCol)) Then
                    errorMsgs &= curRow(curCol) & ": Transportation asset type, " & transportName & " has invalid supply type in supply type, capacity pair.  This pair will not be assigned to the transportation asset type." & vbNewLine & vbNewLine
                    curCol += 2
                Else
                    Dim loadType As clsSupplyType = dm.SupplyTypes(curRow(curCol))
                    ' A known supply type whose capacity is missing or invalid is still assigned,
                    ' with a capacity of 5000.
                    theError = verifyDataExistsInString("Transportation Asset Type", "Supply Type - Capacity", rowIndex, curRow, curCol + 1)
                    If theError <> "" Then
                        errorMsgs &= theError & "  This transportation asset type will be assigned the default value, " & 5000.ToString & vbNewLine & vbNewLine
                        curTransConfig(loadType) = 5000
                    Else
                        theError = verifyValidNumericValueInString("Transportation Asset Type", "Supply Type - Capacity", rowIndex, curRow, curCol + 1, 0, Double.PositiveInfinity)
                        If theError <> "" Then
                            errorMsgs &= theError & "  This transportation asset type will be assigned the default value, " & 5000.ToString & vbNewLine & vbNewLine
                            curTransConfig(loadType) = 5000
                        Else
                            ' The indexer, keyed by supply type, stores the parsed capacity in the
                            ' configuration.
                            curTransConfig(loadType) = Double.Parse(curRow(curCol + 1))
                        End If
                    End If
                    curCol += 2
                End If
            End If
        Loop

        Return curTransConfig
    End Function

End Class
End Namespace
