' Stand-in for System.Windows.Forms.DataVisualization.Charting, written for LAWST's status panels:
' Mono's copy of the chart throws NotImplementedException. It holds only the members that the
' panels call, and paints each series plainly (lines, or columns for the column types), a series
' on the secondary y axis on a scale of its own.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
        Area
        StackedArea
        Column
        StackedColumn
    End Enum

    Public Enum MarkerStyle
        None
        Circle
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    Public Enum LineAnchorCapStyle
        None
    End Enum

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.DarkOrange, Color.ForestGreen, Color.Firebrick, Color.MediumPurple, Color.SaddleBrown, Color.HotPink, Color.Gray}

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Titles As New List(Of Title)
        Public ReadOnly Property Annotations As New List(Of CalloutAnnotation)
        Public ReadOnly Property Series As SeriesCollection

        Public Sub New()
            Series = New SeriesCollection(Me)
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' One series per distinct value of seriesGroupByField, named by that value, with a point
        ''' per row from the xField and yFields values. Fields are read as properties, or as
        ''' columns of a DataRow.
        ''' </summary>
        Public Sub DataBindCrossTable(dataSource As IEnumerable, seriesGroupByField As String, xField As String, yFields As String, otherFields As String)
            ' Only the named fields are read here. otherFields is ignored and yFields is taken as
            ' one field name, whereas the library's DataBindCrossTable also accepts a
            ' comma-separated list of y fields and fills point properties from otherFields.
            For Each item As Object In dataSource
                Dim name As String = Convert.ToString(fieldValue(item, seriesGroupByField))
                Dim target As Series = Series.FirstOrDefault(Function(s) s.Name = name)
                If target Is Nothing Then target = Series.Add(name)
                target.Points.AddXY(fieldValue(item, xField), fieldValue(item, yFields))
            Next
        End Sub

        Private Shared Function fieldValue(item As Object, field As String) As Object
            Dim prop = item.GetType().GetProperty(field)
            If prop IsNot Nothing Then Return prop.GetValue(item, Nothing)
            Return DirectCast(item, Global.System.Data.DataRow)(field)
        End Function

        Public Sub ApplyPaletteColors()
            For i As Integer = 0 To Series.Count - 1
                If Series(i).Color.IsEmpty Then Series(i).Color = Palette(i Mod Palette.Length)
            Next
        End Sub

        ''' <summary>
        ''' The lowest and highest y of the series on one axis: the axis's own bounds where set,
        ''' else from their points, with 0 in range.
        ''' </summary>
        Private Function yRange(axis As Axis, axisType As AxisType) As Double()
            Dim ys = Series.Where(Function(s) s.YAxisType = axisType).SelectMany(Function(s) s.Points).Select(Function(p) p.YValues(0)).DefaultIfEmpty(0).ToList
            Dim yMin As Double = If(Double.IsNaN(axis.Minimum), Math.Min(0, ys.Min), axis.Minimum)
            Dim yMax As Double = If(Double.IsNaN(axis.Maximum), ys.Max, axis.Maximum)
            If yMax <= yMin Then yMax = yMin + 1
            Return {yMin, yMax}
        End Function

        ''' <summary>
        ''' Legends, annotations, grid lines, axis line colours and the y axis titles are stored but
        ''' never painted here, whereas the library's Chart draws them.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim top As Integer = 4
            For Each t As Title In Titles
                g.DrawString(t.Text, Font, Brushes.Black, 4, top)
                top += Font.Height
            Next
            Dim plot As New Rectangle(30, top + 4, Width - 80, Height - top - 30)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            g.DrawRectangle(Pens.Black, plot)
            ' Only the first chart area is drawn and each series' ChartArea name is ignored,
            ' unlike the library, which lays out every area and draws each series in the area it
            ' names.
            Dim area As ChartArea = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea)
            If area.AxisX.Title <> "" Then g.DrawString(area.AxisX.Title, Font, Brushes.Black, plot.Left, plot.Bottom + 12)
            Dim points = Series.SelectMany(Function(s) s.Points).ToList
            If points.Count = 0 Then Return
            Dim xMin As Double = If(Double.IsNaN(area.AxisX.Minimum), points.Min(Function(p) p.XValue), area.AxisX.Minimum)
            Dim xMax As Double = If(Double.IsNaN(area.AxisX.Maximum), points.Max(Function(p) p.XValue), area.AxisX.Maximum)
            If xMax < xMin Then xMax = xMin
            ' Each x value has a slot of its own, and points and columns stand in its middle, so
            ' columns stay inside the plot area.
            Dim slotWidth As Double = plot.Width / (xMax - xMin + 1)
            ' Series on the secondary axis are scaled on it, with its range written at the right.
            Dim yRanges As New Dictionary(Of AxisType, Double()) From {{AxisType.Primary, yRange(area.AxisY, AxisType.Primary)}, {AxisType.Secondary, yRange(area.AxisY2, AxisType.Secondary)}}
            g.DrawString(yRanges(AxisType.Primary)(1).ToString("G3"), Font, Brushes.Black, 0, plot.Top)
            g.DrawString(yRanges(AxisType.Primary)(0).ToString("G3"), Font, Brushes.Black, 0, plot.Bottom - Font.Height)
            If Series.Any(Function(s) s.YAxisType = AxisType.Secondary) Then
                g.DrawString(yRanges(AxisType.Secondary)(1).ToString("G3"), Font, Brushes.Black, plot.Right, plot.Top)
                g.DrawString(yRanges(AxisType.Secondary)(0).ToString("G3"), Font, Brushes.Black, plot.Right, plot.Bottom - Font.Height)
            End If
            Dim columnWidth As Single = CSng(Math.Max(1, slotWidth * 0.8 / Math.Max(1, Series.Count)))
            For i As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(i)
                Dim yMin As Double = yRanges(s.YAxisType)(0), yMax As Double = yRanges(s.YAxisType)(1)
                Dim color As Color = If(s.Color.IsEmpty, Palette(i Mod Palette.Length), s.Color)
                Dim pixels As New List(Of PointF)
                For Each p As DataPoint In s.Points
                    ' IsXValueIndexed is ignored, so points are placed by their x value, whereas
                    ' the library spaces indexed points evenly by their order.
                    Dim x As Single = CSng(plot.Left + (p.XValue - xMin + 0.5) * slotWidth)
                    Dim y As Single = CSng(plot.Bottom - (Math.Max(yMin, Math.Min(yMax, p.YValues(0))) - yMin) / (yMax - yMin) * plot.Height)
                    pixels.Add(New PointF(x, y))
                Next
                Using pen As New Pen(color, 2), brush As New SolidBrush(color)
                    ' StackedColumn is drawn as side-by-side columns, unlike the library, which
                    ' stacks the values of the series.
                    If s.ChartType = SeriesChartType.Column OrElse s.ChartType = SeriesChartType.StackedColumn Then
                        For Each px As PointF In pixels
                            g.FillRectangle(brush, CSng(px.X - slotWidth * 0.4 + i * columnWidth), px.Y, columnWidth, plot.Bottom - px.Y)
                        Next
                    ElseIf pixels.Count > 1 Then
                        g.DrawLines(pen, pixels.ToArray)
                    End If
                    If s.MarkerStyle = MarkerStyle.Circle OrElse pixels.Count = 1 Then
                        For Each px As PointF In pixels
                            g.FillEllipse(brush, px.X - 3, px.Y - 3, 6, 6)
                        Next
                    End If
                End Using
            Next
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits Global.System.Collections.ObjectModel.Collection(Of Series)

        Private ReadOnly owner As Chart

        Friend Sub New(chart As Chart)
            owner = chart
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property Color As Color = Color.Empty
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property YAxisType As AxisType = AxisType.Primary
        Public Property IsXValueIndexed As Boolean
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits Global.System.Collections.ObjectModel.Collection(Of DataPoint)

        ''' <summary>
        ''' A text x value becomes the point's axis label, and the point takes its place in order.
        ''' </summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Dim point As New DataPoint
            If TypeOf xValue Is String AndAlso Not IsNumeric(xValue) Then
                point.XValue = Count + 1
                point.AxisLabel = xValue
            Else
                point.XValue = Convert.ToDouble(xValue)
            End If
            point.YValues = {Convert.ToDouble(yValue)}
            Add(point)
            Return Count - 1
        End Function

        Public Function AddY(yValue As Object) As Integer
            Return AddXY(Count + 1, yValue)
        End Function
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""

        Public Sub New()
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            Me.YValues = {yValue}
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property LineColor As Color = Color.Black
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
    End Class

    Public Class Legend
        Public Property Name As String = ""
    End Class

    Public Class Title
        Public Property Name As String = ""
        Public Property Text As String = ""
    End Class

    Public Class CalloutAnnotation
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property AxisX As Axis
        Public Property AxisY As Axis
        Public Property CalloutAnchorCap As LineAnchorCapStyle
    End Class

End Namespace
