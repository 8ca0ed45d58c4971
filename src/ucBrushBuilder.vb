''' <summary>
''' Lets the user pick a fill color through a color dialog and previews that brush as a circle of
''' the chosen size, centred in a panel. Setting the brush or a valid size repaints the preview, but
''' only once a brush exists.
''' </summary>
Public Class ucBrushBuilder
    Private c_brush As Brush

    Private i_brushSize As Integer

    Public Property labelText() As String
        Get
            Return Me.LabelName.Text
        End Get
        Set(value As String)
            Me.LabelName.Text = value
        End Set
    End Property

    Public Property theBrush() As SolidBrush
        Get
            Return Me.c_brush
        End Get
        Set(ByVal value As SolidBrush)
            Me.c_brush = value
            redrawPanel()
        End Set

    End Property

    Public Property brushSize() As Integer
        Get
            Return i_brushSize
        End Get
        Set(ByVal theValue As Integer)
            ' Only sizes 2 through 99 are kept; any other value is silently ignored and the old
            ' size stays, and a size still at its starting 0 draws nothing.
            If theValue > 1 And theValue < 100 Then
                i_brushSize = theValue
                redrawPanel()
            End If
        End Set
    End Property

    Private Sub ButtonColor_Click(sender As Object, e As EventArgs) Handles ButtonColor.Click
        Dim colorDlgResults As System.Windows.Forms.DialogResult = Me.ColorDialog1.ShowDialog
        ' On cancel the brush is left unchanged, but the panel is still repainted below.
        If colorDlgResults = Windows.Forms.DialogResult.OK Then
            Me.theBrush = New SolidBrush(ColorDialog1.Color)
        End If
        redrawPanel()
    End Sub



    Private Sub ucBrushBuilder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not IsNothing(theBrush) Then redrawPanel()
    End Sub

    Private Sub redrawPanel()
        If Not IsNothing(Me.theBrush) Then
            ' Refresh clears the previous circle and draws the new one through PanelPreview_Paint.
            Me.PanelPreview.Refresh()
        End If

    End Sub

    Private Sub PanelPreview_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PanelPreview.Paint
        If Not IsNothing(Me.theBrush) Then
            Dim thispoint As Point = New Point(PanelPreview.Width / 2, PanelPreview.Height / 2)
            ' Offsets by half the size so the circle is centred; for example, size 10 in a 200 by
            ' 100 panel gives a 10 by 10 circle at (95, 45).
            e.Graphics.FillEllipse(theBrush, CInt(thispoint.X - Me.brushSize / 2), CInt(thispoint.Y - Me.brushSize / 2), Me.brushSize, Me.brushSize)
        End If
    End Sub

End Class
