' Runs a shoot-the-duck form: Timer1 moves the duck and bounces it off the edges, and the Paint
' handler moves the fly control to match. A click on the duck samples the duck control's pixel
' under the cursor; if it is not the sky colour, flight stops and Timer2 drops the duck 10 pixels
' per tick. Once the duck falls below the form, Timer2 counts a kill and respawns the duck, until
' kills reach killsreq and unlock the lock button that closes the form. In preview, Escape or the
' button closes the form at once.
Imports System.Runtime.InteropServices
Imports System.Media

Public Class duck


    <DllImport("user32.dll")> _
    Private Shared Function GetDC(ByVal hwnd As IntPtr) As IntPtr
    End Function
    <DllImport("user32.dll")> _
    Private Shared Function ReleaseDC(ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Int32
    End Function
    <DllImport("gdi32.dll")> _
    Private Shared Function GetPixel(ByVal hdc As IntPtr, ByVal nXPos As Int32, ByVal nYPos As Int32) As UInt32
    End Function
    ''' <summary>
    ''' GetPixel returns a COLORREF laid out as 0x00BBGGRR, so red is the low byte: &amp;H0080FF20
    ''' becomes R=&amp;H20, G=&amp;HFF, B=&amp;H80. The device context is released before the colour
    ''' is built, and the three-argument FromArgb sets alpha to 255.
    ''' </summary>
    Private Shared Function GetPixelColor(ByVal x As Integer, ByVal y As Integer, ByVal ctrl As Control) As Color
        Dim hdc As IntPtr = GetDC(ctrl.Handle)
        Dim pixel As UInt32 = GetPixel(hdc, x, y)
        ReleaseDC(ctrl.Handle, hdc)
        Return Drawing.Color.FromArgb(CType((pixel And &HFFL), Integer), CType((pixel And &HFF00L) >> 8, Integer), CType((pixel And &HFF0000L) >> 16, Integer))
    End Function

    ''' <summary>
    ''' The SoundPlayer below is built on this stream, so both fields use the same stream.
    ''' </summary>
    Private gsound As System.IO.Stream = My.Resources.gun
    ''' <summary>
    ''' Load copies this value into lblkillsreq, so it has to be set before the form loads.
    ''' </summary>
    Public killsreq As Integer

    ''' <summary>
    ''' 0 gives Timer1 1 ms ticks and 1 gives 18 ms ticks; any other value leaves Timer1.Interval
    ''' unchanged.
    ''' </summary>
    Public speed As Integer

    Dim dead As Boolean
    Private player As New SoundPlayer(gsound)
    Dim frec As Rectangle
    Dim srec As Rectangle

    ''' <summary>
    ''' m_Dx and m_Dy are the step per tick in pixels, and m_X and m_Y are the flying position that
    ''' Paint copies to fly.
    ''' </summary>
    Private m_Dx As Integer
    Private m_Dy As Integer
    Private m_X As Integer
    Private m_Y As Integer

    ''' <summary>
    ''' deady is the falling duck's top edge. direction is 1 while the duck faces right (m_Dx
    ''' positive) and 0 otherwise.
    ''' </summary>
    Dim deady As Integer
    Dim deadx2 As Integer
    Dim direction As Integer

    ''' <summary>
    ''' Stays True until kills reach killsreq. While it is True, bttnlock closes the form only in
    ''' preview.
    ''' </summary>
    Dim locked As Boolean = True

    Public preview As Boolean

    Dim kills As Integer

    Public Sub New()
        InitializeComponent()
        AddHandler Timer1.Tick, AddressOf Timer1_Tick
    End Sub

    Private Sub duck_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Outside preview, every key is marked handled, Escape included.
    ''' </summary>
    Private Sub duck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape And preview = True Then
            Me.Close()
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub duck_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        e.Handled = True
    End Sub

    Private Sub duck_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        e.Handled = True
    End Sub

    Private Sub duck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        'Set some parameters for the game like things you only want set once.
        fly.Parent = sky
        Dim rndm As New Random

        m_Dx = 20
        m_Dy = 10
        ' Random.Next excludes its upper bound and throws when that bound is below zero, so the
        ' sky must be wider than the duck and taller than the ground plus the duck.
        m_X = rndm.Next(0, sky.ClientSize.Width - fly.Width)
        m_Y = rndm.Next(0, sky.ClientSize.Height - ground.ClientSize.Height - fly.Height)
        ' Each Cursor gets its own stream, so both read the crosshair data from the start.
        Dim Mstr As New System.IO.MemoryStream(My.Resources.crosshair)
        Dim Mstr2 As New System.IO.MemoryStream(My.Resources.crosshair)
        sky.Cursor = New Cursor(Mstr)
        fly.Cursor = New Cursor(Mstr2)
        ground.Cursor = Cursors.Default
        lblkillsreq.Text = killsreq.ToString

        Select Case speed
            Case 0
                Timer1.Interval = 1
            Case 1
                Timer1.Interval = 18
        End Select

        ' Centres PictureBox1 in the sky; Timer2_Tick makes it visible on unlock.
        PictureBox1.Location = New Point((sky.ClientSize.Width / 2) - (PictureBox1.Width / 2), (sky.ClientSize.Height / 2) - (PictureBox1.Height / 2))
    End Sub

    Private Sub duck_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' Every click plays the shot, hit or miss. A shot while the duck falls leaves the fall to Timer2.
        player.Play()
        If dead = True And Not Timer2.Enabled Then
            dead = False
            Timer1.Start()
        End If
    End Sub

    ''' <summary>
    ''' Moves the duck by m_Dx and m_Dy, turning back at each edge of the sky and at the ground, with
    ''' the image that faces its way.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' Example: with maxx 500, m_X 490 and m_Dx 20, the step gives 510, so m_Dx becomes -20 and
        ' m_X is clamped to 500; the next tick moves the duck to 480.
        Dim maxx As Integer = sky.ClientSize.Width - fly.Width
        Dim maxy As Integer = sky.ClientSize.Height - ground.ClientSize.Height - fly.Height
        m_X += m_Dx
        m_Y += m_Dy
        If m_X < 0 Or m_X > maxx Then
            m_Dx = -m_Dx
            m_X = Math.Max(0, Math.Min(m_X, maxx))
        End If
        If m_Y < 0 Or m_Y > maxy Then
            m_Dy = -m_Dy
            m_Y = Math.Max(0, Math.Min(m_Y, maxy))
        End If
        ' direction starts at 0 while m_Dx starts at 20, so the first tick switches to duck2.
        ' After that, the image changes only when m_Dx changes sign.
        If (m_Dx > 0) <> (direction = 1) Then
            direction = If(m_Dx > 0, 1, 0)
            fly.Image = If(direction = 1, My.Resources.duck2, My.Resources.duck)
        End If
        ' Invalidate raises duck_Paint, and that handler is what actually moves the fly control.
        Me.Invalidate()
    End Sub

    Private Sub duck_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint


        'Move the duck to its new location.

        If dead = False Then
            fly.Location = New Point(m_X, m_Y)
        Else

            ' While the duck falls, it keeps its X from the hit and only deady, raised by Timer2,
            ' moves it.
            fly.Location = New Point(fly.Left, deady)
        End If

    End Sub



    Private Sub fly_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fly.MouseDown
        player.Play()
        ' The pixel is snapped to the nearest named colour. A click on a part that matches the
        ' sky's BackColor is a miss, so the duck keeps flying.
        Dim color1 As Color = FindClosestKnownColor(GetPixelColor(e.X, e.Y, fly))
        If color1 <> sky.BackColor Then
            ' headshot
            Timer1.Stop()
            If direction = 1 Then
                fly.Image = My.Resources.dd2
            Else
                fly.Image = My.Resources.dd
            End If
            fly.Refresh()
            ' The red mark is drawn straight onto the duck and is lost on the next repaint.
            Dim graph As Graphics = fly.CreateGraphics
            graph.DrawEllipse(Pens.Red, e.X - 10, e.Y - 10, 20, 20)
            graph.FillEllipse(Brushes.Red, e.X - 10, e.Y - 10, 20, 20)
            graph.Dispose()
            dead = True
            ' The fall starts from the duck's position at the moment of the hit.
            deady = fly.Location.Y
            Timer2.Start()
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Each tick until then adds 10 to deady. From Y 300 in a form 400 high, it takes 11 steps
        ' before Y exceeds 400.
        If fly.Location.Y > Me.ClientSize.Height Then
            dead = False
            fly.Parent = sky
            Timer2.Stop()
            If m_Dx > 0 Then
                fly.Image = My.Resources.duck2
            Else
                fly.Image = My.Resources.duck
            End If

            Dim rndm As New Random
            ' The duck respawns at a new random spot and keeps its current step values.
            m_X = rndm.Next(0, sky.ClientSize.Width - fly.Width)
            m_Y = rndm.Next(0, sky.ClientSize.Height - ground.ClientSize.Height - fly.Height)
            kills += 1
            lblkillsmade.Text = kills.ToString
            ' Unlock happens only on the kill that makes kills equal killsreq. Timer1 is not
            ' restarted then, so the duck stays down.
            If kills = killsreq Then
                locked = False
                bttnlock.Text = "Unlocked"
                bttnlock.Image = My.Resources.unlocked
                PictureBox1.Visible = True
                Me.Cursor = Cursors.Default
            Else
                Timer1.Start()
            End If

        Else
            deady = deady + 10
            Me.Invalidate()
        End If


    End Sub

    ''' <summary>
    ''' Scans every KnownColor except system colours and Transparent, and keeps the one nearest in
    ''' RGB. The strict less-than keeps the first colour of any tie, and alpha is ignored.
    ''' </summary>
    Private Function FindClosestKnownColor(ByVal toColor As System.Drawing.Color) As System.Drawing.Color
        Dim closestColor As System.Drawing.Color
        Dim closestDistance As System.Double = Double.MaxValue
        Dim allKnownColors As New List(Of System.Drawing.Color)


        For Each knownColorValue As System.Drawing.KnownColor In _
            System.Enum.GetValues(GetType(System.Drawing.KnownColor))
            allKnownColors.Add(Drawing.Color.FromKnownColor(knownColorValue))
        Next

        For Each knownColor As System.Drawing.Color In allKnownColors
            If Not knownColor.IsSystemColor And _
            Not knownColor = Drawing.Color.Transparent Then
                Dim distance As Double = GetColorSimilarity(toColor, knownColor)

                If distance < closestDistance Then
                    closestDistance = distance
                    closestColor = knownColor
                End If

            End If
        Next

        Return closestColor

    End Function

    ''' <summary>
    ''' Euclidean distance in RGB: (255,0,0) against (250,3,4) gives sqrt(25+9+16) = sqrt(50), about
    ''' 7.07.
    ''' </summary>
    Private Function GetColorSimilarity(ByVal color1 As System.Drawing.Color, _
                                        ByVal color2 As System.Drawing.Color) _
                                        As System.Double

        Return Math.Sqrt((Math.Pow(Math.Abs(CDbl(color1.R) - CDbl(color2.R)), 2)) + _
                         (Math.Pow(Math.Abs(CDbl(color1.G) - CDbl(color2.G)), 2)) + _
                         (Math.Pow(Math.Abs(CDbl(color1.B) - CDbl(color2.B)), 2)))

    End Function

    Private Sub fly_Click(sender As System.Object, e As System.EventArgs) Handles fly.Click


    End Sub

    ''' <summary>
    ''' Handles clicks that land on the sky control in the same way duck_MouseDown handles clicks on
    ''' the form.
    ''' </summary>
    Private Sub sky_MouseDown(sender As Object, e As MouseEventArgs) Handles sky.MouseDown
        player.Play()
        If dead = True And Not Timer2.Enabled Then
            dead = False
            Timer1.Start()
        End If
    End Sub

    Private Sub bttnlock_Click(sender As System.Object, e As System.EventArgs) Handles bttnlock.Click
        If locked = False Or preview = True Then
            Me.Close()
        End If
    End Sub
End Class
