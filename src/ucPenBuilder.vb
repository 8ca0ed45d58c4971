' Lets the user choose a pen color and width and previews that pen as a horizontal line across a
' panel. Choosing a color or changing the width builds a new Pen from the current color and size,
' stores it through thePen, and refreshes the panel so its Paint handler draws it. Until a pen
' exists, nothing is drawn and size changes are ignored.
Imports System.Drawing.Drawing2D

Public Class ucPenBuilder
    '' label text
    Public Property labelText As String
        Get
            Return LabelName.Text
        End Get
        Set(value As String)
            LabelName.Text = value
        End Set
    End Property
    '' Pen property
    Public Property thePen As Pen
        Get
            Return c_pen
        End Get
        Set(value As Pen)
            c_pen = value
            If value Is Nothing Then Return
            ' If the width differs from the box's value, this raises nudSize_ValueChanged, which
            ' replaces c_pen with a new pen of the same color and width; a width outside the box's
            ' range throws.
            nudSize.Value = value.Width
            redrawPanel()
        End Set
    End Property
    Private c_pen As Pen

    '' change color
    Private Sub ButtonColor_Click(sender As Object, e As EventArgs) Handles ButtonColor.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            ' The new pen takes its width from the size box.
            thePen = New Pen(ColorDialog1.Color, nudSize.Value)
        End If
        redrawPanel()
    End Sub

    '' redraw Panel
    Private Sub redrawPanel()
        If thePen Is Nothing Then Return
        ' Refresh erases the previous line and draws the new one through PanelPreview_Paint.
        PanelPreview.Refresh()
    End Sub

    '' start of program redraw
    Private Sub ucPenBuilder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If thePen IsNot Nothing Then redrawPanel()
    End Sub

    '' when nud change
    Private Sub nudSize_ValueChanged(sender As Object, e As EventArgs) Handles nudSize.ValueChanged
        If thePen Is Nothing Then Return

        ' Keeps the current color and takes only the new width.
        Dim newPen As Pen = New Pen(thePen.Color, nudSize.Value)
        thePen = newPen
        redrawPanel()
    End Sub

    '' panel repaint
    Private Sub PanelPreview_Paint(sender As Object, e As PaintEventArgs) Handles PanelPreview.Paint
        If thePen Is Nothing Then Return
        ' Height / 2 gives a Double that is rounded to even for Point, so a height of 25 draws at
        ' y = 12.
        e.Graphics.DrawLine(thePen, New Point(0, PanelPreview.Height / 2), New Point(PanelPreview.Width, PanelPreview.Height / 2))
    End Sub
End Class
