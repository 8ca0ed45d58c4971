' Defines the enumerations used by the game objects and their scripts, plus shared functions that
' convert each enumeration to and from text. Each FromString function lowers its input and matches
' it against lower-case literals or aliases. When nothing matches, it returns Nothing, which is
' the value 0. Each StringFromEnum function produces text that the matching FromString function
' accepts after lowering, so a value written by one reads back through the other. Undefined values
' come back as their number followed by an error message rather than throwing. The class holds no
' state, and every function in it is Shared.
Namespace Enumerations
Public Class clsEnumerations

    Public Enum eMeasurementSystem
        METRIC = 1
        CUSTOMARY = 2
    End Enum

    ''' <summary>
    ''' SEA here is a different member from eNetworkMode.SEA; the two enums share the name but not
    ''' the type, so each use must be qualified by its enum.
    ''' </summary>
    Public Enum eGameObjectDomain
        SEA = 1
        SHORE = 2
        LAND = 3
    End Enum

    Public Enum eTransAssetCategory
        VEHICLE = 1
        VESSEL = 2
        AIRCRAFT = 3
    End Enum

    Public Enum eNetworkMode
        CROSS_COUNTRY = 1
        HIGHWAY = 2
        SEA = 3
    End Enum

    ''' <summary>
    ''' Values 1 to 9 pair with the unit column headings handled by getUnitScriptFieldEnumFromString
    ''' and getUnitScriptFieldStringFromEnum; REQURIED_DOS maps to the heading REQUIRED DAYS OF
    ''' SUPPLY.
    ''' </summary>
    Public Enum eUnitScriptField
        LOCATION = 1 'pasted string separated by commas Unit_1="Combat Brigade", 45.3, -120.4, id
        STRENGTH = 2 'numeric
        POSTURE = 3 'string Text "ATTACK, DEFEND, DELAY, MOVEMENT, MAINTENANCE, OCCUPATION"
        CONSUMPTION_CLASS = 4 'comma separated string of supply classes "CLASS_I, CLASS_III, etc." one each slot
        PRIORITIZATION_CLASS = 5
        SUPPLYING_LOG_NODE = 6 'integer
        SUPPLY_INCREMENT = 7 'one integer per slot corresponding to consumption class
        DOMAIN = 8
        REQURIED_DOS = 9 'one integer per slot corresponding to consumption class
    End Enum

    ''' <summary>
    ''' Numbering starts at 10, so no value here equals any eUnitScriptField value.
    ''' </summary>
    Public Enum eLogNodeScriptField
        MAX_STORAGE_CAP_BY_SUPPLY = 10 'semi-colon separated string of integer:integer pairs: CLASS_I:100;CLASS_IV:25
        MAX_DAILY_DIST_BY_SUPPLY = 11 'integer:integer pairs: CLASS_I:100;CLASS_IV:25
        MAX_TOTAL_DAILY_DIST = 12 'integer
        TRANS_ASSET_QTY = 13 'integer pair: 3:5 three trucks five tanks
        IS_OPEN = 14
    End Enum

    Public Enum ePipelineScriptField
        FROM_UNIT = 1
        TO_UNIT = 2
        IS_OPEN = 3
    End Enum

    Public Enum eArcScriptField
        IS_OPEN = 1
        TRAFFIC_CAPACITY = 2
    End Enum

    Public Enum eInfeasibleFulfillmentReason
        TRANS_ASSET_CANT_CARRY_SUPPLY = 1
        NO_FEASIBLE_ROUTE = 2
        PARTIAL_LOAD_LIMITED_ARC_FLOW_AVAIL = 3
    End Enum

    Public Enum eMapMode
        SELECTION = 1   'just click and move
        ADD_ARC_POINTS = 2
        MOVE_NODE = 3
        MEASURE = 4
    End Enum

    Public Enum eTransportDeliveryModel
        INTEGER_BASE = 1
        INTEGER_PLUS = 2
        FLOATING = 3
    End Enum

    Public Enum eSupplyClass
        CLASS_I = 1
        CLASS_II = 2
        CLASS_III = 3
        CLASS_IV = 4
        CLASS_V = 5
        CLASS_VI = 6
        CLASS_VII = 7
        CLASS_VIII = 8
        CLASS_IX = 9
        CLASS_X = 10
        OTHER = 11
    End Enum

#Region "supply adjudication"

    ''' <summary>
    ''' Values rise in the order NOT_RUN, CLEAN, WARNINGS, ERRORS, so the largest of several
    ''' statuses is the one latest in that order. NOT_RUN is 0, which makes it the value of a newly
    ''' declared variable of this type.
    ''' </summary>
    Public Enum eSupplyAdjudicationStatus
        NOT_RUN = 0
        CLEAN = 1
        WARNINGS = 10
        ERRORS = 100
    End Enum

#End Region

#Region "enumeration functions"

    ''' <summary>
    ''' Matching ignores case because the input is lowered before it is compared with lower-case
    ''' literals; for example "Metric" gives METRIC, while an unrecognised or empty string falls to
    ''' Case Else.
    ''' </summary>
    Public Shared Function getMeasurementSystemEnumFromString(ByVal inString As String) As eMeasurementSystem
        Select Case LCase(inString)
            Case "metric" : Return eMeasurementSystem.METRIC
            Case "customary" : Return eMeasurementSystem.CUSTOMARY
            ' Nothing converts to the enum default 0, which no member of eMeasurementSystem holds,
            ' so a caller can test for 0 to spot unrecognised text.
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Each case returns the member name, which getMeasurementSystemEnumFromString accepts once
    ''' lowered. An undefined value such as 0 gives "0Invalid measurement system enumeration", with
    ''' no separator between the number and the message.
    ''' </summary>
    Public Shared Function getMeasurementSystemStringFromEnum(ByVal inValue As eMeasurementSystem) As String
        Select Case inValue
            Case eMeasurementSystem.METRIC : Return eMeasurementSystem.METRIC.ToString
            Case eMeasurementSystem.CUSTOMARY : Return eMeasurementSystem.CUSTOMARY.ToString
            Case Else : Return inValue.ToString & "Invalid measurement system enumeration"
        End Select
    End Function

    ''' <summary>
    ''' Returns 0 for anything other than sea, shore or land in any letter case; 0 is not SEA, SHORE
    ''' or LAND.
    ''' </summary>
    Public Shared Function getDomainEnumFromString(ByVal inString As String) As eGameObjectDomain
        Select Case LCase(inString)
            Case "sea" : Return eGameObjectDomain.SEA
            Case "shore" : Return eGameObjectDomain.SHORE
            Case "land" : Return eGameObjectDomain.LAND
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' The member names returned here lower to exactly the literals getDomainEnumFromString
    ''' matches, so a domain written with this function reads back unchanged.
    ''' </summary>
    Public Shared Function getDomainStringFromEnum(ByVal inValue As eGameObjectDomain) As String
        Select Case inValue
            Case eGameObjectDomain.SEA : Return eGameObjectDomain.SEA.ToString
            Case eGameObjectDomain.SHORE : Return eGameObjectDomain.SHORE.ToString
            Case eGameObjectDomain.LAND : Return eGameObjectDomain.LAND.ToString
            Case Else : Return inValue.ToString & "Invalid game object domain enumeration"
        End Select
    End Function

    ''' <summary>
    ''' Same pattern as the domain reader: case-insensitive match on the three category names, and 0
    ''' for anything else.
    ''' </summary>
    Public Shared Function getTransAssetCategoryEnumFromString(ByVal inString As String) As eTransAssetCategory
        Select Case LCase(inString)
            Case "vehicle" : Return eTransAssetCategory.VEHICLE
            Case "vessel" : Return eTransAssetCategory.VESSEL
            Case "aircraft" : Return eTransAssetCategory.AIRCRAFT
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' The fallback appends its message directly to the number, as in "0Invalid transportation
    ''' asset category enumeration".
    ''' </summary>
    Public Shared Function getTransAssetCategoryStringFromEnum(ByVal inValue As eTransAssetCategory) As String
        Select Case inValue
            Case eTransAssetCategory.VEHICLE : Return eTransAssetCategory.VEHICLE.ToString
            Case eTransAssetCategory.VESSEL : Return eTransAssetCategory.VESSEL.ToString
            Case eTransAssetCategory.AIRCRAFT : Return eTransAssetCategory.AIRCRAFT.ToString
            Case Else : Return inValue.ToString & "Invalid transportation asset category enumeration"
        End Select
    End Function

    ''' <summary>
    ''' Several aliases map to one mode. "Road", "highway" and "hiway" all give HIGHWAY, and "xc",
    ''' "cross country" or "cross_country" give CROSS_COUNTRY; anything else returns 0.
    ''' </summary>
    Public Shared Function getNetworkModeEnumFromString(ByVal inString As String) As eNetworkMode
        Select Case LCase(inString)
            Case "road", "highway", "hiway" : Return eNetworkMode.HIGHWAY
            Case "sea" : Return eNetworkMode.SEA
            Case "cross_country", "cross country", "xc" : Return eNetworkMode.CROSS_COUNTRY
            Case Else : Return Nothing
        End Select
    End Function

    Public Shared Function getNetworkModeStringFromEnum(ByVal inValue As eNetworkMode) As String
        ' Format "g" yields the member name, such as CROSS_COUNTRY, which lowers to an alias the
        ' reader accepts. Unlike the other writers, an undefined value here yields only its
        ' digits, with no error text.
        Return inValue.ToString("g")
    End Function

    'meant for converting text within comma-delimited files to type eUnitScriptField
    Public Shared Function getUnitScriptFieldEnumFromString(ByVal inString As String) As eUnitScriptField
        Select Case LCase(inString)
            Case "location" : Return eUnitScriptField.LOCATION
            Case "strength" : Return eUnitScriptField.STRENGTH
            Case "posture" : Return eUnitScriptField.POSTURE
            Case "consumption class" : Return eUnitScriptField.CONSUMPTION_CLASS
            Case "prioritization class" : Return eUnitScriptField.PRIORITIZATION_CLASS
            Case "supplying log node" : Return eUnitScriptField.SUPPLYING_LOG_NODE
            ' "SUPPLY INCREMENT".ToLower is evaluated at run time to "supply increment", so it
            ' matches the same lowered input as the plain literals around it.
            Case "SUPPLY INCREMENT".ToLower : Return eUnitScriptField.SUPPLY_INCREMENT
            Case "domain" : Return eUnitScriptField.DOMAIN
            Case "required days of supply" : Return eUnitScriptField.REQURIED_DOS
            Case Else : Return Nothing
        End Select
    End Function

    'use for writing to comma-delimited files the column heading translation of type eUnitScriptField
    Public Shared Function getUnitScriptFieldStringFromEnum(ByVal inValue As eUnitScriptField) As String
        ' The headings are upper case and use spaces rather than underscores; lowering one gives
        ' exactly the literal the reader matches. For example, REQURIED_DOS writes "REQUIRED DAYS
        ' OF SUPPLY", which reads back as REQURIED_DOS.
        Select Case inValue
            Case eUnitScriptField.LOCATION : Return "LOCATION"
            Case eUnitScriptField.STRENGTH : Return "STRENGTH"
            Case eUnitScriptField.POSTURE : Return "POSTURE"
            Case eUnitScriptField.CONSUMPTION_CLASS : Return "CONSUMPTION CLASS"
            Case eUnitScriptField.PRIORITIZATION_CLASS : Return "PRIORITIZATION CLASS"
            Case eUnitScriptField.SUPPLYING_LOG_NODE : Return "SUPPLYING LOG NODE"
            Case eUnitScriptField.SUPPLY_INCREMENT : Return "SUPPLY INCREMENT"
            Case eUnitScriptField.DOMAIN : Return "DOMAIN"
            Case eUnitScriptField.REQURIED_DOS : Return "REQUIRED DAYS OF SUPPLY"
            Case Else : Return inValue.ToString & "Invalid unit script field enumeration"
        End Select
    End Function

    'meant for converting text within comma-delimited files to type eLogNodeScriptField
    Public Shared Function getLogNodeScriptFieldEnumFromString(ByVal inString As String) As eLogNodeScriptField
        ' Unlike the unit reader, no underscore aliases exist here except for IS_OPEN, which is
        ' reached from both "is open" and "is_open".
        Select Case LCase(inString)
            Case "max storage capacity by supply type" : Return eLogNodeScriptField.MAX_STORAGE_CAP_BY_SUPPLY
            Case "max daily distribution by supply type" : Return eLogNodeScriptField.MAX_DAILY_DIST_BY_SUPPLY
            Case "max total daily distribution" : Return eLogNodeScriptField.MAX_TOTAL_DAILY_DIST
            Case "transportation asset qty" : Return eLogNodeScriptField.TRANS_ASSET_QTY
            Case "is open" : Return eLogNodeScriptField.IS_OPEN
            Case "is_open" : Return eLogNodeScriptField.IS_OPEN
            Case Else : Return Nothing
        End Select
    End Function

    'use for writing to comma-delimited files the column heading translation of type eLogNodeScriptField
    Public Shared Function getLogNodeScriptFieldStringFromEnum(ByVal inValue As eLogNodeScriptField) As String
        ' The spaced "IS OPEN" written here lowers to "is open", one of the two forms the reader
        ' accepts for IS_OPEN.
        Select Case inValue
            Case eLogNodeScriptField.MAX_STORAGE_CAP_BY_SUPPLY : Return "MAX STORAGE CAPACITY BY SUPPLY TYPE"
            Case eLogNodeScriptField.MAX_DAILY_DIST_BY_SUPPLY : Return "MAX DAILY DISTRIBUTION BY SUPPLY TYPE"
            Case eLogNodeScriptField.MAX_TOTAL_DAILY_DIST : Return "MAX TOTAL DAILY DISTRIBUTION"
            Case eLogNodeScriptField.TRANS_ASSET_QTY : Return "TRANSPORTATION ASSET QTY"
            Case eLogNodeScriptField.IS_OPEN : Return "IS OPEN"
            Case Else : Return inValue.ToString & "Invalid log node script field enumeration"
        End Select
    End Function

    'meant for converting text within comma-delimited files to type eArcScriptField
    Public Shared Function getArcScriptFieldEnumFromString(ByVal inString As String) As eArcScriptField
        ' Several spellings reach TRAFFIC_CAPACITY. For example, "Traffic Limit" lowers to
        ' "traffic limit" and matches the second case.
        Select Case LCase(inString)
            Case "is open", "is_open" : Return eArcScriptField.IS_OPEN
            Case "traffic", "traffic_capacity", "traffic capacity", "traffic_limit", "traffic limit" : Return eArcScriptField.TRAFFIC_CAPACITY
            Case Else : Return Nothing
        End Select
    End Function

    'use for writing to comma-delimited files the column heading translation of type eArcScriptField
    Public Shared Function getAcrScriptFieldStringFromEnum(ByVal inValue As eArcScriptField) As String
        ' Only the spaced heading forms are written, and both appear among the reader's aliases.
        Select Case inValue
            Case eArcScriptField.IS_OPEN : Return "IS OPEN"
            Case eArcScriptField.TRAFFIC_CAPACITY : Return "TRAFFIC CAPACITY"
            Case Else : Return inValue.ToString & "Invalid arc script field enumeration"
        End Select
    End Function

    'meant for converting text within comma-delimited files to type ePipelineScriptField
    Public Shared Function getPipelineScriptFieldEnumFromString(ByVal inString As String) As ePipelineScriptField
        ' Spaced and underscored forms are both accepted for every field, so "From_Unit" and "FROM
        ' UNIT" both give FROM_UNIT.
        Select Case LCase(inString)
            Case "from unit", "from_unit" : Return ePipelineScriptField.FROM_UNIT
            Case "to unit", "to_unit" : Return ePipelineScriptField.TO_UNIT
            Case "is open", "is_open" : Return ePipelineScriptField.IS_OPEN
            Case Else : Return Nothing
        End Select
    End Function

    'use for writing to comma-delimited files the column heading translation of type ePipelineScriptField
    Public Shared Function getPipelineScriptFieldStringFromEnum(ByVal inValue As ePipelineScriptField) As String
        Select Case inValue
            Case ePipelineScriptField.FROM_UNIT : Return "FROM UNIT"
            Case ePipelineScriptField.TO_UNIT : Return "TO UNIT"
            ' IS_OPEN is written with an underscore, unlike the spaced FROM UNIT and TO UNIT; the
            ' reader accepts both forms, so the value still reads back.
            Case ePipelineScriptField.IS_OPEN : Return "IS_OPEN"
            Case Else : Return inValue.ToString & "Invalid pipeline script field enumeration"
        End Select
    End Function

    ''' <summary>
    ''' Spaced and underscored Roman-numeral forms are both accepted. For example, "Class_IV" lowers
    ''' to "class_iv" and gives CLASS_IV, while "class 4" matches nothing and returns 0.
    ''' </summary>
    Public Shared Function getSupplyClassEnumFromString(ByVal inString As String) As eSupplyClass
        Select Case LCase(inString)
            Case "class i", "class_i" : Return eSupplyClass.CLASS_I
            Case "class ii", "class_ii" : Return eSupplyClass.CLASS_II
            Case "class iii", "class_iii" : Return eSupplyClass.CLASS_III
            Case "class iv", "class_iv" : Return eSupplyClass.CLASS_IV
            Case "class v", "class_v" : Return eSupplyClass.CLASS_V
            Case "class vi", "class_vi" : Return eSupplyClass.CLASS_VI
            Case "class vii", "class_vii" : Return eSupplyClass.CLASS_VII
            Case "class viii", "class_viii" : Return eSupplyClass.CLASS_VIII
            Case "class ix", "class_ix" : Return eSupplyClass.CLASS_IX
            Case "class x", "class_x" : Return eSupplyClass.CLASS_X
            Case "other" : Return eSupplyClass.OTHER
            Case Else : Return Nothing
        End Select
    End Function

    Public Shared Function getSupplyClassStringFromEnum(ByVal inValue As eSupplyClass) As String
        ' The writer always emits the spaced form, such as "CLASS IX", which the reader lowers to
        ' "class ix".
        Select Case inValue
            Case eSupplyClass.CLASS_I : Return "CLASS I"
            Case eSupplyClass.CLASS_II : Return "CLASS II"
            Case eSupplyClass.CLASS_III : Return "CLASS III"
            Case eSupplyClass.CLASS_IV : Return "CLASS IV"
            Case eSupplyClass.CLASS_V : Return "CLASS V"
            Case eSupplyClass.CLASS_VI : Return "CLASS VI"
            Case eSupplyClass.CLASS_VII : Return "CLASS VII"
            Case eSupplyClass.CLASS_VIII : Return "CLASS VIII"
            Case eSupplyClass.CLASS_IX : Return "CLASS IX"
            Case eSupplyClass.CLASS_X : Return "CLASS X"
            Case eSupplyClass.OTHER : Return "OTHER"
            ' This fallback separates the number from the message with ": ", so 0 gives "0:
            ' Invalid supply class enumeration."
            Case Else : Return inValue.ToString & ": Invalid supply class enumeration."
        End Select
    End Function

    Public Shared Function getSupplyAdjMethodEnumFromString(ByVal inValue As String) As eTransportDeliveryModel
        Select Case LCase(inValue)
            ' The case values are built at run time by lowering the member names. The accepted
            ' inputs are therefore "floating", "integer_base" and "integer_plus", and they change
            ' along with any rename of those members.
            Case LCase(eTransportDeliveryModel.FLOATING.ToString) : Return eTransportDeliveryModel.FLOATING
            Case LCase(eTransportDeliveryModel.INTEGER_BASE.ToString) : Return eTransportDeliveryModel.INTEGER_BASE
            Case LCase(eTransportDeliveryModel.INTEGER_PLUS.ToString) : Return eTransportDeliveryModel.INTEGER_PLUS
            Case Else : Return Nothing
        End Select
    End Function

    Public Shared Function getSupplyAdjMethodStringFromEnum(ByVal inValue As eTransportDeliveryModel) As String
        ' The range test relies on INTEGER_BASE (1) and FLOATING (3) being the lowest and highest
        ' values with nothing missing between them. So 0 or 4 gives the number plus the error
        ' message, while 1 to 3 return the member name that getSupplyAdjMethodEnumFromString reads
        ' back.
        If inValue < eTransportDeliveryModel.INTEGER_BASE Or inValue > eTransportDeliveryModel.FLOATING Then Return inValue.ToString & ": Invalid supply adjudication method enumeration."
        Return inValue.ToString
    End Function

#End Region

End Class

End Namespace
