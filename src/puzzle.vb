''' <summary>
''' Splits a resource image into six pieces in a 2-column by 3-row layout, shuffles them into a
''' one-row tray, and lets the player drag each piece onto a 3-row by 2-column target grid. Load
''' picks the image named by pimg, calls splitit, which builds the pieces and calls rndmize, and
''' then sizes the grid cells to the piece size. The three mouse handlers share Offset: MouseDown
''' lifts a piece onto the form, MouseMove follows the cursor, and MouseUp drops it into the grid
''' cell under the cursor or sends it back to the first empty tray panel. After each drop the grid
''' is checked, and once it is solved Timer1 sparkles the finished picture while Timer2 slides two
''' panels over the tray.
''' </summary>
Public Class puzzle

    ''' <summary>
    ''' Pieces in creation order, so the piece at index k is named "Image" &amp; k; rndmize draws
    ''' from a copy of this list.
    ''' </summary>
    Dim pbs As New List(Of PictureBox)
    ''' <summary>
    ''' Set by splitit and used by Load to size the target grid's rows and columns.
    ''' </summary>
    Dim pheight As Integer
    Dim pwidth As Integer

    ''' <summary>
    ''' The seed is reduced modulo Integer.MaxValue so that CInt on the tick count cannot overflow.
    ''' </summary>
    Private objRandom As New Random(CInt(Date.Now.Ticks Mod Integer.MaxValue))
    ''' <summary>
    ''' The negated point where the piece was grabbed, in piece coordinates. Example: grabbed at
    ''' (10,20) with the cursor at form point (200,150), MouseMove places the piece at (190,130).
    ''' </summary>
    Private Offset As Point
    ''' <summary>
    ''' Resource name passed to ResourceManager.GetObject in Load, so it must be set before the form
    ''' loads.
    ''' </summary>
    Public pimg As String = "pturtle" 'image Name from puzzle images form

    ''' <summary>
    ''' Starts a drag: the piece leaves its panel or grid cell for the form, in front, and keeps the
    ''' point where it was grabbed under the cursor.
    ''' </summary>
    Private Sub pbMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim pb As PictureBox = CType(sender, PictureBox)
        ' The location is converted from the parent's coordinates to the form's through screen
        ' coordinates, so the piece does not jump when it is reparented.
        Dim onform As Point = Me.PointToClient(pb.Parent.PointToScreen(pb.Location))
        Me.Offset = New Point(-e.X, -e.Y)
        pb.Parent.Controls.Remove(pb)
        Me.Controls.Add(pb)
        pb.Location = onform
        pb.BringToFront()
        ' Capture keeps mouse events coming to this piece while it passes over other controls, so
        ' MouseMove and MouseUp reach it.
        pb.Capture = True
    End Sub

    Private Sub pbMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The screen cursor position is used rather than e.X and e.Y, because e is relative to
            ' the piece that is itself moving.
            Dim p As Point = Me.PointToClient(Control.MousePosition)

            p.Offset(Me.Offset.X, Me.Offset.Y)

            CType(sender, PictureBox).Location = p
        End If


    End Sub

    ''' <summary>
    ''' Draws pieces without replacement: each pass picks a random index among those left and
    ''' removes it. Example: Next(0, 6) gives 0 to 5 on the first pass, and Next(0, 1) gives 0 on
    ''' the last. The fixed six passes match the six pieces splitit creates.
    ''' </summary>
    Private Function rndmize() As Boolean
        Dim availPbs As New List(Of PictureBox)
        availPbs.AddRange(Me.pbs)

        ' Each piece is wrapped in its own panel. pbMouseUp finds a free slot by looking for a
        ' panel with no child.
        ' Each panel is given its cell, where pbMouseUp looks it up with GetControlFromPosition.
        For i = 1 To 6

            Dim indx As Integer = objRandom.Next(0, availPbs.Count)
            Dim p As PictureBox = availPbs.Item(indx)
            Dim pnl As New Panel
            pnl.Size = p.Size
            pnl.Name = "pnl" & p.Name
            pnl.Padding = New Padding(0)
            pnl.Margin = New Padding(0)
            pnl.Controls.Add(p)
            pnl.Location = New Point(0, 0)
            Me.tblpieces.Controls.Add(pnl, i - 1, 0)
            availPbs.RemoveAt(indx)
        Next
        Return True


    End Function

    Public Sub splitit()
        Dim pieceBmp As Bitmap
        Dim colsplit As Integer
        Dim rowsplit As Integer
        Dim sourceBmp As Bitmap = CType(PictureBox1.Image, Bitmap)
        colsplit = 2
        rowsplit = 3

        ' Width is split by colsplit (2) and height by rowsplit (3), giving a 2-column by 3-row
        ' grid. Example: a 250x249 image gives 125x83 pieces, and the leftover pixel column is
        ' dropped.
        Dim pieceSize As New Size(sourceBmp.Width \ colsplit, sourceBmp.Height \ rowsplit)
        pheight = pieceSize.Height
        pwidth = pieceSize.Width

        Dim k As Integer = 0

        ' x is the outer loop, so k numbers column by column: Image0 to Image2 run down the left
        ' column and Image3 to Image5 down the right, which the completion check in pbMouseUp
        ' expects. Example: width 250 with 125-pixel pieces loops 0 to 249 step 125, giving x = 0
        ' and 125.
        For x As Single = 0 To ((sourceBmp.Width \ pieceSize.Width) * pieceSize.Width - 1) _
         Step pieceSize.Width
            For y As Single = 0 To ((sourceBmp.Height \ pieceSize.Height) * pieceSize.Height - 1) _
             Step pieceSize.Height
                'Define source rectangle
                Dim sourceRegion As New RectangleF(x, y, pieceSize.Width, pieceSize.Height)
                'Define destination rectangle
                Dim desRegion As New RectangleF(0, 0, pieceSize.Width, pieceSize.Height)
                'Create new bitmap
                pieceBmp = New Bitmap(pieceSize.Width, pieceSize.Height, _
                                Imaging.PixelFormat.Format32bppArgb)
                'Create the graphic from the bitmap
                Dim nGraphic As Graphics = Graphics.FromImage(pieceBmp)
                'Draw the image
                nGraphic.DrawImage(sourceBmp, desRegion, sourceRegion, GraphicsUnit.Pixel)

                Dim pb As New PictureBox
                pb.Name = "Image" & k
                pb.Size = New Size(pieceSize.Width, pieceSize.Height)
                pb.Image = pieceBmp
                pb.Margin = New Padding(0)
                ' The piece's background matches the tray, so no edge shows around it.
                pb.BackColor = Me.tblpieces.BackColor

                pbs.Add(pb)
                k += 1
                ' Only the Graphics is disposed; the piece bitmap stays alive because the
                ' PictureBox displays it.
                nGraphic.Dispose()
                pb.BringToFront()

                AddHandler pb.MouseDown, AddressOf pbMouseDown
                AddHandler pb.MouseMove, AddressOf pbMouseMove
                AddHandler pb.MouseUp, AddressOf pbMouseUp
            Next y
        Next x


        ' The tray is a single row of six cells, one panel per cell, each column given the piece
        ' width.
        With Me.tblpieces
            .CellBorderStyle = TableLayoutPanelCellBorderStyle.Single
            .Padding = New Padding(0)
            .RowCount = 1
            .ColumnCount = 6

            For Each p As PictureBox In pbs
                .RowStyles.Add(New RowStyle(SizeType.Absolute, p.Height))
                .ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, p.Width))
            Next
        End With


        ' Must run after the tray columns are set up, because rndmize places each panel into a
        ' tray column.
        Me.rndmize()

    End Sub

    ''' <summary>
    ''' Closing this form also closes and disposes puzzback.
    ''' </summary>
    Private Sub puzzle_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
        puzzback.Close()
        puzzback.Dispose()


    End Sub

    ''' <summary>
    ''' splitit has to run before the grid is sized, because it sets pheight and pwidth.
    ''' </summary>
    Private Sub puzzle_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'set up images 
        Me.PictureBox1.Image = My.Resources.ResourceManager.GetObject(pimg)
        Me.splitit()
        'set up table
        Dim rows As TableLayoutRowStyleCollection = Me.table.RowStyles
        With Me.table
            .RowCount = 3
            .ColumnCount = 2
            Dim columns As TableLayoutColumnStyleCollection = .ColumnStyles
            For Each rowStyle As RowStyle In rows
                rowStyle.SizeType = SizeType.Absolute
                rowStyle.Height = pheight
            Next
            For Each cStyle As ColumnStyle In columns
                cStyle.SizeType = SizeType.Absolute
                cStyle.Width = pwidth
            Next
            ' Places the target grid 5 pixels inside PictureBox1's top-left corner, over the
            ' picture.
            .Location = New Point(Me.PictureBox1.Left + 5, Me.PictureBox1.Top + 5)
        End With
        Me.ClientSize = New Size(Me.tblpieces.Width + 40, Me.ClientSize.Height)
        With Me.tblpieces
            ' Centres the tray horizontally. Example: a client width of 790 and a tray width of
            ' 750 give a left of 395 - 375 = 20.
            .Location = New Point(Me.ClientSize.Width / 2 - tblpieces.Width / 2, tblpieces.Top)
        End With
        With Me.Panel1
            .Location = New Point(Me.DisplayRectangle.Width / 2 - Me.Panel1.Width / 2, Me.Panel1.Top)
        End With
        'If Owner is puzzleimages then the only difference is that X butotn will be available for that form to open as a normal window and not tie to the alarm semantics.
        If Owner Is My.Forms.m_puzzleimages Then
            ControlBox = True
            lblxbttn.Location = New Point(Me.ClientSize.Width - lblxbttn.Width, 0)
            lblxbttn.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Ends a drag by placing the piece in the grid cell under the cursor, swapping out any piece
    ''' already there, or returning it to the tray, then checks whether the puzzle is solved.
    ''' </summary>
    Private Sub pbMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)

        Dim itemFound As Boolean = False
        Dim rowIndex As Integer = 0
        Dim cellTop As Integer = 0
        ' Cell rectangles are built by adding up row heights and column widths.
        For Each rowheight In Me.table.GetRowHeights
            Dim colIndex As Integer = 0
            Dim cellLeft As Integer = 0
            For Each columnWidth In Me.table.GetColumnWidths

                Dim currCellRect As New Rectangle(cellLeft, cellTop, columnWidth, rowheight)
                ' The cursor is converted to grid coordinates and tested against each cell.
                ' Example: with 125-pixel columns and 83-pixel rows, the point (130,90) falls in
                ' column 1, row 1.
                If currCellRect.Contains(Me.table.PointToClient(System.Windows.Forms.Cursor.Position)) Then
                    Dim p As Control
                    p = Me.table.GetControlFromPosition(colIndex, rowIndex)
                    ' An occupied cell's piece is rebuilt as a new PictureBox with the same name,
                    ' image and handlers and sent to the first empty tray panel.
                    If Not IsNothing(p) Then
                        Me.table.Controls.Remove(p)
                        Dim pb As New PictureBox
                        With pb
                            .BackColor = tblpieces.BackColor
                            .AutoSize = True
                            .Margin = New Padding(0)
                            .Name = CType(p, PictureBox).Name
                            .Image = CType(p, PictureBox).Image
                            AddHandler .MouseDown, AddressOf pbMouseDown
                            AddHandler .MouseMove, AddressOf pbMouseMove
                            AddHandler .MouseUp, AddressOf pbMouseUp
                        End With
                        p.Dispose()
                        'Add the picture box to the next available slot in the grid
                        Dim i As Integer
                        For i = 0 To 5
                            If CType(Me.tblpieces.GetControlFromPosition(i, 0), Panel).Controls.Count = 0 Then
                                CType(Me.tblpieces.GetControlFromPosition(i, 0), Panel).Controls.Add(pb)
                                Exit For
                            End If
                        Next
                    End If
                    ' The dragged piece is likewise rebuilt inside the target cell; keeping the
                    ' name lets the completion check find it by name.
                    Dim oldpb As PictureBox = CType(sender, PictureBox)
                    Dim newpb As New PictureBox
                    With newpb
                        .BackColor = Me.table.BackColor ' hide newpb in table
                        .AutoSize = True
                        .Margin = New Padding(0)
                        .Name = oldpb.Name
                        .Image = oldpb.Image
                        AddHandler .MouseDown, AddressOf pbMouseDown
                        AddHandler .MouseMove, AddressOf pbMouseMove
                        AddHandler .MouseUp, AddressOf pbMouseUp
                    End With
                    Me.table.Controls.Add(newpb, colIndex, rowIndex)
                    oldpb.Dispose()
                    itemFound = True
                    Exit For
                End If
                cellLeft += columnWidth
                colIndex += 1
            Next columnWidth
            If itemFound Then
                Exit For
            End If
            cellTop += rowheight
            rowIndex += 1
        Next rowheight
        ' When no cell was hit, the piece goes back to the first empty tray panel, at the panel's
        ' top-left corner.
        If Not itemFound Then
            Dim i As Integer
            For i = 0 To 5
                If CType(Me.tblpieces.GetControlFromPosition(i, 0), Panel).Controls.Count = 0 Then
                    CType(Me.tblpieces.GetControlFromPosition(i, 0), Panel).Controls.Add(CType(sender, PictureBox))
                    CType(sender, PictureBox).Location = New Point(0, 0)
                    CType(sender, PictureBox).BringToFront()
                    Exit For
                End If
            Next

        Else
        End If
        'Are we done?  Check the grid for images in expected position
        Dim tbl As TableLayoutPanel = Me.table
        ' The check runs only once all six pieces are in the grid.
        If tbl.Controls.Count <> 6 Then
        Else
            ' Cell positions are (column, row), so Image0 to Image2 are expected down column 0 and
            ' Image3 to Image5 down column 1, matching splitit's numbering.
            Dim p00 As Boolean = tbl.GetCellPosition(tbl.Controls("Image0")) = New TableLayoutPanelCellPosition(0, 0)
            Dim p01 As Boolean = tbl.GetCellPosition(tbl.Controls("Image1")) = New TableLayoutPanelCellPosition(0, 1)
            Dim p02 As Boolean = tbl.GetCellPosition(tbl.Controls("Image2")) = New TableLayoutPanelCellPosition(0, 2)
            Dim p10 As Boolean = tbl.GetCellPosition(tbl.Controls("Image3")) = New TableLayoutPanelCellPosition(1, 0)
            Dim p11 As Boolean = tbl.GetCellPosition(tbl.Controls("Image4")) = New TableLayoutPanelCellPosition(1, 1)
            Dim p12 As Boolean = tbl.GetCellPosition(tbl.Controls("Image5")) = New TableLayoutPanelCellPosition(1, 2)
            If p00 And p01 And p02 And p10 And p11 And p12 Then
                Me.table.Visible = False
                Me.PictureBox1.Visible = True
                Me.bttnclose.Enabled = True
                Me.bttnclose.Image = My.Resources.pcheck
                Me.Label1.Visible = False
                Me.pbnice.Visible = True
                ' Both cover panels are 4 pixels taller than the tray and start just outside its
                ' left and right edges; Timer2 slides them together.
                With Me.hpnl1
                    .Height = tblpieces.Height + 4
                    .Width = tblpieces.Width
                    .Top = tblpieces.Top - 2
                    .Visible = True
                End With
                With Me.hpnl2
                    .Height = tblpieces.Height + 4
                    .Width = tblpieces.Width
                    .Top = tblpieces.Top - 2
                    .Visible = True
                End With
                Me.hpnl1.Left = tblpieces.Left - hpnl1.Width
                Me.hpnl2.Left = tblpieces.Right
                Me.Timer1.Start()
                Me.Timer2.Start()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Counts Timer1 ticks to choose the animation frame; it starts at 0.
    ''' </summary>
    Dim frame As Integer

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Static, so a copy of the solved picture is taken on the first tick only, and each
        ' sparkle frame is drawn over the clean image rather than over the previous frame.
        Static finished As Bitmap = New Bitmap(Me.PictureBox1.Image)
        ' frame counts frames at 200 ms each. Frame 0 shows sparkle1, frame 1 shows sparkle2, and
        ' frame 2 restores the plain image and stops.
        If Me.frame = 0 Then
            Dim b As New Bitmap(My.Resources.sparkle1)
            Dim nb As New Bitmap(Me.PictureBox1.Image.Width, Me.PictureBox1.Image.Height)
            Dim g As Graphics = Graphics.FromImage(nb)
            g.DrawImage(finished, 0, 0)
            g.DrawImage(b, 0, 0)
            b.Dispose()
            Me.PictureBox1.Image = nb
            g.Dispose()
        ElseIf Me.frame = 1 Then
            Dim b As New Bitmap(My.Resources.sparkle2)
            Dim nb As New Bitmap(Me.PictureBox1.Image.Width, Me.PictureBox1.Image.Height)
            Dim g As Graphics = Graphics.FromImage(nb)
            g.DrawImage(finished, 0, 0)
            g.DrawImage(b, 0, 0)
            b.Dispose()
            Me.PictureBox1.Image = nb
            g.Dispose()
        Else : Me.PictureBox1.Image = finished
            Me.Timer1.Stop()
            Me.Timer1.Dispose()
        End If
        Me.frame += 1
    End Sub

    Private Sub bttnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnclose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Moves the panels 60 pixels toward each other per tick and stops once they overlap. Example:
    ''' a 750-pixel tray leaves a 30-pixel gap after 6 ticks and a -90-pixel gap after 7, at which
    ''' point the tray is hidden.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Me.hpnl1.Left += 60
        Me.hpnl2.Left -= 60
        If Me.hpnl1.Right > Me.hpnl2.Left Then
            Me.tblpieces.Visible = False
            Me.Timer2.Stop()
            Me.Timer2.Dispose()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Opens the site with the browser path from createalarm.defaultbrowser; any failure
            ' shows a message instead.
            System.Diagnostics.Process.Start(createalarm.defaultbrowser, "http://www.visualpharm.com")
        Catch ex As Exception
            MsgBox("Could not open your Web browser. To visit the site please go to ""http://www.visualpharm.com.""", _
                   MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
End Class
