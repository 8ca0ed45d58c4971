Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Namespace Functions
    ''' <summary>
    ''' A set of functions that modify or create System.Drawing.*** objects
    ''' </summary>
    ''' <remarks></remarks>
    Public Class clsGraphicsFunctions
#Region "Resampling Functions"
        ''' <summary>
        ''' Resamples the image to the provided size
        ''' </summary>
        ''' <param name="img">Image to be resampled</param>
        ''' <param name="size">Size of the resampled image</param>
        ''' <param name="extractRect">Rectangle from which to extract the old image</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Shared Function resample(ByVal img As System.Drawing.Image, ByVal size As Size, ByVal extractRect As System.Drawing.Rectangle) As Bitmap
            ' Premultiplied ARGB; the caller owns and disposes the returned bitmap.
            Dim result As Bitmap = New Bitmap(size.Width, size.Height, Imaging.PixelFormat.Format32bppPArgb) ' We'll resample to a 32-bit image (with alpha)
            Using graphics As Graphics = Graphics.FromImage(result) ' Initialize the graphics object
                ' Set our resampling options
                graphics.InterpolationMode = InterpolationMode.Low
                graphics.CompositingQuality = CompositingQuality.HighSpeed
                graphics.SmoothingMode = SmoothingMode.HighSpeed

                ' Draw the image
                graphics.DrawImage(img, New Rectangle(New Point(), size), extractRect, GraphicsUnit.Pixel)
            End Using
            Return result
        End Function

        ''' <summary>
        ''' Resamples the image to the provided size
        ''' </summary>
        ''' <param name="img">Image to be resampled</param>
        ''' <param name="size">Size of the resampled image</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Shared Function resample(ByVal img As System.Drawing.Image, ByVal size As Size) As Bitmap
            Return resample(img, size, New Rectangle(New Point(), img.Size))
        End Function
#End Region

#Region "Measurement"

        ''' <summary>
        ''' Returns a "nice" value for a set of min & max values
        ''' </summary>
        ''' <param name="minValue">The minimum value</param>
        ''' <param name="maxValue">The maximum value</param>
        ''' <param name="desiredIntervals">The desired number of intervals</param>
        ''' <returns></returns>
        ''' <remarks>Purposely vague IAO all the different possibilities. If you have a "pretty" range of value to be divided into approximately 20 intervals, set the min to 0, the max to the actual max, and desiredIntervals to 20</remarks>
        Public Shared Function prettyIntervals(ByVal minValue As Double, ByVal maxValue As Double, ByVal desiredIntervals As Integer) As Double
            Dim interval, exp, frac As Double
            Dim minDivisions As Integer
            ' Rounded to the nearest integer with ties to even, so 20 intervals gives 7.
            minDivisions = desiredIntervals / 3
            Dim ideal_fraction As Double = 0.75
            Dim absInterval As Double

            'Ascertain the ideal interval
            absInterval = Math.Abs(maxValue - minValue)

            ' Returns before Log10 below, which would give negative infinity for a zero interval.
            If absInterval = 0.0 Then
                Return 0
            End If

            interval = absInterval / desiredIntervals

            ' Ranges under 0.1 instead use three quarters of the range over minDivisions, e.g.
            ' range 0.05 with 20 intervals: 0.05*0.75/7 is about 0.0054, rounded to 0.005.
            If absInterval < 0.1 Then
                interval = absInterval * ideal_fraction / minDivisions
            End If

            'Ascertain the best interval given the ideal.
            exp = System.Math.Pow(10, System.Math.Floor(System.Math.Log10(interval)))
            ' frac is the interval scaled into [1, 10), e.g. 0 to 100 with 20 intervals: interval
            ' 5, exp 1, frac 5, result 5.
            frac = interval / exp

            'Given the fraction, round the fraction but head towards the ideal fraction
            If frac < 1.5 Then
                interval = 1.0 * exp
            ElseIf frac < 2.5 Then
                interval = 2.0 * exp
            ElseIf frac < 7.5 Then
                interval = 5.0 * exp
            Else
                interval = 10.0 * exp
            End If

            Return interval
        End Function
#End Region

#Region "Other"
        ''' <summary>
        ''' Returns an <c>ImageAttributes</c> object which can be used to set the transparency of an object which is printed with the returned object
        ''' </summary>
        ''' <param name="alpha"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function getImageAttributesForTransparency(ByVal alpha As Double) As ImageAttributes
            Dim colorMatrix As ColorMatrix
            Dim imgAttribs As ImageAttributes

            If alpha < 0 Then
                alpha = 0
            ElseIf alpha > 1 Then
                alpha = 1
            End If

            ' A new ColorMatrix is the identity, so only alpha changes: 0.5 halves the opacity of
            ' every pixel.
            colorMatrix = New ColorMatrix()
            colorMatrix.Matrix33 = alpha
            imgAttribs = New ImageAttributes()
            ' Applies only when drawing bitmaps; the caller disposes the attributes.
            imgAttribs.SetColorMatrix(colorMatrix, ColorMatrixFlag.Default, ColorAdjustType.Bitmap)

            Return imgAttribs
        End Function

        ''' <summary>
        ''' Creates a <c>Cursor</c> object on the basis of a bitmap and a hotspot's location
        ''' </summary>
        ''' <param name="bmp">The bitmap to create a cursor from</param>
        ''' <param name="xHotSpot">The x coordinate of the hotspot of the cursor</param>
        ''' <param name="yHotSpot">The y coordinated of the hotspot of the cursor</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function createCursor(ByVal bmp As Bitmap, ByVal xHotSpot As Integer, ByVal yHotSpot As Integer) As Cursor
            Dim hicon As IntPtr

            hicon = bmp.GetHicon()
            Dim tmp As IconInfo = New IconInfo()

            ' Fills in the mask and colour bitmaps of the icon so they can be reused for the
            ' cursor.
            GetIconInfo(hicon, tmp)
            ' The hotspot is in pixels from the top-left corner of the bitmap.
            tmp.xHotspot = xHotSpot
            tmp.yHotspot = yHotSpot
            ' False marks a cursor, so the hotspot fields are used; an icon ignores them and
            ' centres its hotspot.
            tmp.fIcon = False
            Dim hcur As IntPtr = CreateIconIndirect(tmp)
            DestroyIcon(hicon)
            DeleteObject(tmp.hbmMask)
            DeleteObject(tmp.hbmColor)
            Return New Cursor(hcur)
        End Function

        <DllImport("user32.dll")> _
        Public Shared Function GetIconInfo(ByVal hIcon As IntPtr, ByRef pIconInfo As IconInfo) As Boolean
        End Function

        <DllImport("user32.dll")> _
        Public Shared Function CreateIconIndirect(ByRef icon As IconInfo) As IntPtr
        End Function

        <DllImport("user32.dll")> _
        Private Shared Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
        End Function

        <DllImport("gdi32.dll")> _
        Private Shared Function DeleteObject(ByVal hObject As IntPtr) As Boolean
        End Function
#End Region

    End Class
End Namespace
#Region "Structures"
''' <summary>
''' Field order and types match the Win32 ICONINFO layout passed to user32; reordering them
''' breaks the marshalling.
''' </summary>
Public Structure IconInfo
    Public fIcon As Boolean
    Public xHotspot As Integer
    Public yHotspot As Integer
    Public hbmMask As IntPtr
    Public hbmColor As IntPtr
End Structure
#End Region
