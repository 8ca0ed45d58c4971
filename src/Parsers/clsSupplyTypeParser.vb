' Loads supply types from a comma-delimited file into dm.SupplyTypes, one per data row after a
' discarded header. Columns 0 to 4 are the name, description, supply class, an isLiquid flag and
' kilograms per liter. A name problem or duplicate discards the row. A bad supply class, flag or
' density is reported and replaced by a default, so most rows still load. The supply class is
' settled before the liquid flag because the flag's defaults and overrides consult st.IsFuel. All
' messages are appended to errorMsgs rather than thrown.
Option Explicit On

Imports LAWST.Classes
Imports LAWST.Functions
Imports LAWST.Enumerations
Imports System.IO

Namespace Parsers

Public Class clsSupplyTypeParser

    ''' <summary>
    ''' errorMsgs is ByRef and only appended to, so it collects every warning for the whole file.
    ''' </summary>
    Public Sub parseSupplyTypeCSVFile(ByRef dm As clsDataManager, ByRef errorMsgs As String)

        Dim ln As Integer
        Dim fieldValue As String

        Dim st As clsSupplyType = Nothing
        Dim currentRow As String()

        ' ln starts at 1 for the header and is raised before each read, so messages name the
        ' current row.
        ln = 1

        Using myReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(dm.SupplyTypesFilename)

            myReader.HasFieldsEnclosedInQuotes = True
            myReader.SetDelimiters(",")

            ' Discard the header line.
            currentRow = myReader.ReadFields

            ' Get the data.
            Do While Not myReader.EndOfData

                Try

                    ln = ln + 1
                    currentRow = myReader.ReadFields

                    '  Instantiate a new supply type and assign values from the file to the
                    '  empty class.

                    If currentRow.Count < 5 Then

                        ' Rows with fewer than five fields are reported and skipped, which also
                        ' guarantees that index 4 exists for the density read below.
                        errorMsgs = errorMsgs & "Supply type defined on row " & ln.ToString & " does not have the minimum number of required fields defined.  This supply type will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    st = New clsSupplyType

                    fieldValue = clsStringFunctions.verifyDataExistsInString("Supply Type", "Name", ln, currentRow, 0)

                    If Not fieldValue = "" Then

                        errorMsgs = errorMsgs & fieldValue & "  This supply type will not be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    st.Name = currentRow(0)

                    ' The name is checked against types already loaded, so the first row with a
                    ' given name wins and later duplicates are discarded entirely.
                    If dm.SupplyTypes.Contains(currentRow(0)) Then

                        errorMsgs = errorMsgs & st.Name & ": Supply type duplicately defined.  Only first supply type will be loaded." & vbCrLf & vbCrLf
                        GoTo nextiteration

                    End If

                    '  Populate remaining values from file to class.

                    If Not currentRow(1) Is Nothing Then st.Description = currentRow(1)

                    ' A missing supply class falls back to CLASS_III, as does any text that
                    ' getSupplyClassEnumFromString maps to 0.
                    fieldValue = clsStringFunctions.verifyDataExistsInString("Supply Type", "Supply Class", ln, currentRow, 2)

                    If Not fieldValue = "" Then

                        errorMsgs = errorMsgs & fieldValue & "  It will be set to the default, " & clsEnumerations.getSupplyClassStringFromEnum(clsEnumerations.eSupplyClass.CLASS_III) & "." & vbCrLf & vbCrLf
                        st.SupplyClass = clsEnumerations.eSupplyClass.CLASS_III

                    ElseIf clsEnumerations.getSupplyClassEnumFromString(currentRow(2)) = 0 Then

                        errorMsgs = errorMsgs & currentRow(2) & ": Invalid supply class defined on supply type " & st.Name & ".  The supply type will be assigned the default supply class, " & clsEnumerations.getSupplyClassStringFromEnum(clsEnumerations.eSupplyClass.CLASS_III) & "." & vbCrLf & vbCrLf
                        st.SupplyClass = clsEnumerations.eSupplyClass.CLASS_III

                    Else

                        st.SupplyClass = clsEnumerations.getSupplyClassEnumFromString(currentRow(2))

                    End If

                    ' IsFuel is read here, after SupplyClass is assigned above. For a fuel, a
                    ' missing flag becomes True rather than the general default of False.
                    If currentRow(3) Is Nothing Then

                        If st.IsFuel Then

                            errorMsgs = errorMsgs & st.Name & ": Supply type has no value for isLiquid.  Since the supply type is defined as a fuel, it will be designated as a liquid." & vbCrLf & vbCrLf
                            st.IsLiquid = True

                        Else

                            errorMsgs = errorMsgs & st.Name & ": Supply type has no value for isLiquid.  The supply type will be assigned the default value of FALSE." & vbCrLf & vbCrLf
                            st.IsLiquid = False

                        End If

                    ElseIf Not clsStringFunctions.isValidBooleanExpression(currentRow(3)) Then

                        If st.IsFuel Then

                            errorMsgs = errorMsgs & currentRow(3) & ": isLiquid value for supply type " & st.Name & " must be TRUE or FALSE.  Since the supply type is defined as a fuel, it will be designated as a liquid." & vbCrLf & vbCrLf
                            st.IsLiquid = True

                        Else

                            errorMsgs = errorMsgs & currentRow(3) & ": isLiquid value for supply type " & st.Name & " must be TRUE or FALSE.  This supply type will be assigned the default value of FALSE." & vbCrLf & vbCrLf
                            st.IsLiquid = False

                        End If

                    Else

                        ' A valid FALSE on a fuel is overridden to True, so every fuel type loaded
                        ' here ends up a liquid; any other valid value is taken as written.
                        If Not clsStringFunctions.evaluateBoolean(currentRow(3)) And st.IsFuel Then

                            errorMsgs = errorMsgs & st.Name & ":  This fuel supply type must be a liquid.  It will be changed to a liquid."
                            st.IsLiquid = True

                        Else

                            st.IsLiquid = clsStringFunctions.evaluateBoolean(currentRow(3))

                        End If

                    End If

                    ' Density is read only for liquids. For non-liquids, KilogramsPerLiter keeps
                    ' the new object's own value and column 4 is ignored.
                    If st.IsLiquid Then

                        If currentRow.Count < 5 Then

                            errorMsgs &= st.Name & ": No column assigned for a liquid supply type's kilograms per liter.  This supply type will be assigned the default value, " & (0.8).ToString & vbCrLf & vbCrLf
                            st.KilogramsPerLiter = 0.8

                        Else

                            ' A missing or non-numeric density, or one below 0, falls back to 0.8.
                            fieldValue = clsStringFunctions.verifyDataExistsInString("Supply Type", "Weight Per Volume", ln, currentRow, 4)

                            If Not fieldValue = "" Then

                                errorMsgs &= fieldValue & "  This supply type will be assigned the default value, " & (0.8).ToString & vbCrLf & vbCrLf
                                st.KilogramsPerLiter = 0.8

                            Else

                                fieldValue = clsStringFunctions.verifyValidNumericValueInString("Supply Type", "Weight Per Volume", ln, currentRow, 4, 0, Double.PositiveInfinity)

                                If Not fieldValue = "" Then

                                    errorMsgs &= fieldValue & "This supply type will be assigned the default value, " & (0.8).ToString & vbCrLf & vbCrLf
                                    st.KilogramsPerLiter = 0.8

                                Else

                                    ' The text is parsed explicitly only after the check above has
                                    ' accepted it as a number from 0 upward.
                                    st.KilogramsPerLiter = Double.Parse(currentRow(4))

                                End If

                            End If

                        End If

                    End If

                    ' The type is added only after every field is settled, so a row that throws
                    ' partway is not added.
                    dm.SupplyTypes.Add(st)

                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException

                    ' An unsplittable line is reported by the reader's own line number and
                    ' skipped, and the loop continues with the next line.
                    errorMsgs = errorMsgs & "Line " & ex.LineNumber.ToString & " is not valid and will be skipped." & vbCrLf & vbCrLf

                Catch ex As ArgumentException

                    errorMsgs = errorMsgs & ex.Message & vbCrLf & vbCrLf

                Catch ex As Exception

                    errorMsgs = errorMsgs & ex.Message

                End Try

nextiteration:

            Loop

        End Using

    End Sub

End Class

End Namespace
