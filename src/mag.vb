''' <summary>
''' Screen magnifier form, held at 65 by 65 pixels by its equal minimum and maximum size. Each timer
''' tick copies the screen under the cursor and paints it enlarged.
''' </summary>
Public Class mag

    'API for the Magnifier'
    '-------------------------------------------------------'
    Public Declare Function BitBlt Lib "gdi32" ( _
       ByVal hDestDC As Integer, _
       ByVal x As Integer, _
       ByVal y As Integer, _
       ByVal nWidth As Integer, _
       ByVal nHeight As Integer, _
       ByVal hSrcDC As Integer, _
       ByVal xSrc As Integer, _
       ByVal ySrc As Integer, _
       ByVal dwRop As Integer) As Integer

    Public Declare Function GetDesktopWindow Lib "user32" () As IntPtr

    Declare Function GetDC Lib "user32.dll" ( _
    <System.Runtime.InteropServices.In()> _
       ByVal hWnd As System.IntPtr) _
       As IntPtr

    Declare Function ReleaseDC Lib "user32" ( _
       ByVal hwnd As Integer, _
       ByVal hdc As Integer) _
        As Integer

    ''' <summary>
    ''' SRCCOPY copies pixels unchanged, CAPTUREBLT also captures layered windows, and
    ''' NOMIRRORBITMAP stops the copy being mirrored.
    ''' </summary>
    Public Const SRCCOPY As Int32 = &HCC0020
    Public Const CAPTUREBLT As Int32 = &H40000000
    Public Const NOMIRRORBITMAP As Int32 = &H80000000I
    '-------------------------------------------------------'

    'Prevent this window from getting focus when appearing'
    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The designer leaves the interval at the Timer default of 100 ms, so this runs about ten
    ''' times a second from the moment the form is created.
    ''' </summary>
    Private Sub tmrRepaint_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRepaint.Tick
        'Every time this timer ticks call our repaint procedure'
        RepaintMagnifier()
    End Sub

    Private Sub RepaintMagnifier()

        'IMPORTANT VARIABLES'
        '------------------------------------------------------------'
        'The amount to multiply with the width and height of this this form'
        '  to get the new ratio for the picture'
        Dim RatioMultiplier As Single = 0.25

        'Get the ratio of the width and height of the image and multiply by our'
        '  ratio multiplier to get the final ratio of the picture'
        Dim SourceWidth As Single = Me.Width * RatioMultiplier
        ' At the fixed 65 pixel size this gives 65 * 0.25 = 16.25, which is also the source
        ' width and height used when drawing onto the form, a four times enlargement.
        Dim SourceHeight As Single = Me.Height * RatioMultiplier

        'The value we will use to add to the current mouse coordinates'
        Dim OffsetX As Single = SourceWidth \ 2
        ' The \ operator rounds 16.25 to a whole 16 before halving, so the offset is 8 at this
        ' size and the cursor is at the middle of the enlarged area.
        Dim OffsetY As Single = SourceHeight \ 2
        'END VARIABLES'
        '--------------------------------------------------------------'

        'Get the dimensions of the picture'
        '--------------------------------------------------------------'
        Dim BmpImageWidth As Integer = Me.Width
        Dim BmpImageHeight As Integer = Me.Height
        '--------------------------------------------------------------'

        'Get the current form's graphics property to draw on the form'
        Dim CurrentFormGraphicObject As Graphics = Me.CreateGraphics

        Dim objBitmap As New Bitmap(BmpImageWidth, BmpImageHeight)
        Dim TheGraphicsToDrawWith As Graphics = Graphics.FromImage(objBitmap)
        '--------------------------------------------------------------'

        'Create a high speed for our graphics'
        With TheGraphicsToDrawWith
            .SmoothingMode = Drawing2D.SmoothingMode.HighSpeed
            .CompositingQuality = Drawing2D.CompositingQuality.HighSpeed
            .PixelOffsetMode = Drawing2D.PixelOffsetMode.HighSpeed
            .InterpolationMode = Drawing2D.InterpolationMode.Low
        End With
        '--------------------------------------------------------------'

        With CurrentFormGraphicObject
            .SmoothingMode = Drawing2D.SmoothingMode.HighSpeed
            .CompositingQuality = Drawing2D.CompositingQuality.HighSpeed
            .PixelOffsetMode = Drawing2D.PixelOffsetMode.HighSpeed
            .InterpolationMode = Drawing2D.InterpolationMode.Low
        End With
        '--------------------------------------------------------------'

        'Get the intptr's for the hdc and dc
        Dim ipDesktopWindow As IntPtr = GetDesktopWindow()
        ' ipDesktopWindow holds a window handle. GetDC on it returns a DC for the whole screen,
        ' which must be handed back with ReleaseDC.
        Dim ipWindowDC As IntPtr = GetDC(ipDesktopWindow)
        Dim ipBitmapHDC As IntPtr = TheGraphicsToDrawWith.GetHdc
        '--------------------------------------------------------------'

        BitBlt(ipBitmapHDC.ToInt32, _
               0, _
               0, _
               BmpImageWidth, _
               BmpImageHeight, _
               ipWindowDC.ToInt32, _
               Cursor.Position.X - OffsetX, _
               Cursor.Position.Y - OffsetY, _
               SRCCOPY Or CAPTUREBLT Or NOMIRRORBITMAP)
        '--------------------------------------------------------------'

        ReleaseDC(ipDesktopWindow.ToInt32, ipWindowDC.ToInt32)
        ' The bitmap stays locked while its HDC is out, so this must come before DrawImage reads
        ' the bitmap.
        TheGraphicsToDrawWith.ReleaseHdc(ipBitmapHDC)
        '--------------------------------------------------------------'

        CurrentFormGraphicObject.DrawImage(objBitmap, New Rectangle(0, 0, BmpImageWidth, BmpImageHeight), 0, 0, SourceWidth, SourceHeight, GraphicsUnit.Pixel)
        '--------------------------------------------------------------'

        CurrentFormGraphicObject.Dispose()
        TheGraphicsToDrawWith.Dispose()
        objBitmap.Dispose()
    End Sub

End Class
