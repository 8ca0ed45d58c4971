' Shows one unit's supply picture: a line chart of required days of supply per game day, taken
' from the unit's script, plus one line per supply type plotted from the result dataset's unit
' history, and a filled circle whose color reflects risk. displayUnit builds the chart and stores
' the required and current-day minimum on-hand days of supply in fields. drawRiskMarker paints the
' circle from those two values, and the Paint handler repaints it from the stored fields so the
' marker survives redraws; NaN in the minimum marks that no current-day data existed.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class ucUnitInfo
    Dim d_requiredDaysOfSupply As Double
    Dim d_minimumDaysSupply As Double

    Public Sub displayUnit(ByRef unit As clsUnit)
        Dim name As String = unit.Name
        Dim unitScript As clsUnitScript = unit.UnitScript
        ' Kept in a field so the Paint handler can redraw the marker later without the unit.
        d_requiredDaysOfSupply = unit.RequiredDaysOfSupply

        Me.Visible = True
        LabelUnitName.Text = unit.Name
        ChartDaysOfSupply.Series.Clear()

        Dim unitHistoryRowCollection = From uh In dataManager.ResultDataSet.UnitHistory
                                       Where uh.UnitName = name And Not uh.IsOnHandDOSNull
                                       Select uh


        'requiered dos
        Dim supplySeries As Series = ChartDaysOfSupply.Series.Add("Want")
        supplySeries.MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
        supplySeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
        supplySeries.IsXValueIndexed = False
        If Not unitScript Is Nothing Then
            For i As Long = 0 To dataManager.GameDuration - 1
                ' Without a unit script the "Want" series stays empty.
                supplySeries.Points.AddXY(i, unit.UnitScript.getRequiredDaysOfSupply(i))
            Next
        End If


        'series per supply type
        For Each supplyType As clsSupplyType In dataManager.SupplyTypes
            ' Each series is named after its supply type so history records can find theirs by
            ' name below.
            supplySeries = ChartDaysOfSupply.Series.Add(supplyType.Name)
            supplySeries.MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            supplySeries.ChartType = DataVisualization.Charting.SeriesChartType.Line
            supplySeries.IsXValueIndexed = False
        Next

        For Each record In unitHistoryRowCollection
            supplySeries = ChartDaysOfSupply.Series.Item(record.SupplyType)
            If Not record.IsOnHandDOSNull Then
                supplySeries.Points.AddXY(record.Day, record.OnHandDOS)
            End If
        Next

        Try
            ' Min over no matching rows throws InvalidOperationException, which the Catch turns
            ' into NaN.
            d_minimumDaysSupply = Aggregate row In dataManager.ResultDataSet.UnitHistory
                                  Where row.UnitName = name And row.Day = dataManager.CurrentDay And Not row.IsOnHandDOSNull
                                  Into Min(row.OnHandDOS)

            drawRiskMarker(unit.RequiredDaysOfSupply, d_minimumDaysSupply)
        Catch ex As System.InvalidOperationException
            'there is no data available
            d_minimumDaysSupply = Double.NaN
            Using gfx As Graphics = PanelRiskScore.CreateGraphics
                gfx.Clear(Color.White)
            End Using
        End Try

    End Sub

    Private Sub drawRiskMarker(requiredDos As Double, minDos As Double)
        Dim sizeCircle As Integer = Math.Min(PanelRiskScore.Height, PanelRiskScore.Width)
        Dim riskScore As Double
        ' Score runs from 0 to 1; one day or less on hand is full risk. Example: required 5,
        ' minimum 3 gives 1 - 2/4 = 0.5.
        If requiredDos <= 1 Then
            If minDos <= 1 Then
                riskScore = 1
            Else
                riskScore = 0
            End If
        ElseIf minDos <= 1 Then
            riskScore = 1
        ElseIf minDos >= requiredDos Then
            riskScore = 0
        Else
            riskScore = 1 - (minDos - 1) / (requiredDos - 1)
        End If


        Dim circledColor As Color = Functions.clsMathFunctions.riskColor(riskScore)
        Using gfx As Graphics = PanelRiskScore.CreateGraphics
            gfx.Clear(SystemColors.Control)
            Using brush As New SolidBrush(circledColor)
                ' Circle diameter is the panel's shorter side, anchored at the top-left corner.
                gfx.FillEllipse(brush, 0, 0, sizeCircle, sizeCircle)
            End Using
        End Using
    End Sub

    Private Sub PanelRiskScore_Paint(sender As Object, e As PaintEventArgs) Handles PanelRiskScore.Paint
        ' With NaN the panel stays cleared.
        If Not Double.IsNaN(d_minimumDaysSupply) Then
            drawRiskMarker(d_requiredDaysOfSupply, d_minimumDaysSupply)
        End If
    End Sub

End Class
