' Reads an optional comma-separated file of network-mode exclusions and adds each mode to the
' DomainExclusions of the matching transportation configurations. Each row names an asset type,
' one of that type's configuration names and a mode. All three must resolve against data already
' in dm, so asset types and their configurations have to be loaded first, or every row is
' rejected. Faults are appended to errorMessages and the row is skipped.
Imports Microsoft.VisualBasic.FileIO
Imports LAWST.Functions
Imports LAWST.Enumerations.clsEnumerations

Namespace Parsers
Public Class clsTransConfigModeExclParser

    Private Const TRANSPORT_COL As Integer = 0
    Private Const CONFIGURATION_COL As Integer = 1
    Private Const MODE_COL As Integer = 2

    Public Shared Sub parseTransConfigModeExclusionsCSVFile(ByRef dm As clsDataManager, ByRef errorMessages As String)
        ' When no file name is set there are no exclusions, and the sub returns without touching
        ' errorMessages.
        If IsNothing(dm.TransAssetConfigModeExclFilename) OrElse dm.TransAssetConfigModeExclFilename = String.Empty Then
            Exit Sub
        End If
        Using aParser As New TextFieldParser(dm.TransAssetConfigModeExclFilename)
            aParser.HasFieldsEnclosedInQuotes = True
            aParser.SetDelimiters(",")
            aParser.ReadFields() 'This first row is a header.
            ' Row 1 is the header, so the first data row is reported as row 2.
            Dim row As Integer = 1
            Do While Not aParser.EndOfData
                Try
                    row += 1
                    Dim curRow = aParser.ReadFields()
                    If curRow.Count < 3 Then
                        errorMessages &= "Transportation asset configuration mode exclusion defined on row " & row.ToString & " does not have the minimum number of required fields defined.  This transportation asset type exclusion will not be loaded." & vbNewLine & vbNewLine
                        GoTo Proceed
                    End If

                    'confirm transport type exists
                    If Not dm.TransAssetTypes.Contains(curRow(0)) Then
                        errorMessages &= "Transportation asset configuration mode exclusion defined on row " & row.ToString & " references an invalid transportation asset type:" & curRow(0) & ".  This transportation asset type exclusion will not be loaded." & vbNewLine & vbNewLine
                        GoTo Proceed
                    End If
                    Dim curTrans As clsTransportationAssetType
                    curTrans = dm.TransAssetTypes(curRow(0))


                    'confirm configuration exists
                    Dim curConfigEnum = From c In curTrans.Configurations Where c.Name = curRow(1)

                    ' The query is deferred: Count runs it here, and the For Each below runs it
                    ' again. So every configuration of that type with the matching name receives
                    ' the exclusion, not just the first.
                    If curConfigEnum.Count = 0 Then
                        errorMessages &= "Transportation asset configuration mode exclusion defined on row " & row.ToString & " references an invalid configuration:" & curRow(1) & ".  This transportation asset type exclusion will not be loaded." & vbNewLine & vbNewLine
                        GoTo Proceed
                    End If
                    Dim curMode As Integer = getNetworkModeEnumFromString(curRow(2))
                    ' Zero is the value this lookup returns for a mode name it does not recognize.
                    If curMode = 0 Then
                        errorMessages &= "Transportation asset configuration mode exclusion defined on row " & row.ToString & " references an invalid newtork mode:" & curRow(2) & ".  This transportation asset type exclusion will not be loaded." & vbNewLine & vbNewLine
                        GoTo Proceed
                    End If

                    For Each c In curConfigEnum
                        c.DomainExclusions.Add(curMode)
                    Next

                Catch ex As Exception
                    ' Unlike the other messages, this one is appended with no line break after it.
                    errorMessages &= ex.Message
                End Try
Proceed:
            Loop
        End Using
    End Sub


End Class
End Namespace
