''' <summary>
''' Tests the puzzle and duck forms through the default instances in My.Forms, each inside run so
''' that every test gets its own UI thread and fresh forms. The tests call the forms' private
''' handlers with invoke, and they read or set private fields with field and setfield. wait pumps
''' messages between steps so that layout and painting can happen. The duck tests stop Timer1 and
''' call Timer1_Tick themselves, so every move is exact.
''' </summary>
Public Class gametests

    <Fact>
    Sub the_puzzle_is_solved_only_with_every_piece_in_its_cell()
        run(Sub()
                Dim pz = My.Forms.puzzle
                pz.pimg = "pturtle"
                pz.Show()
                wait(100)
                ' Pieces 2 to 5 go straight to their own cells, but 0 and 1 are swapped, so the
                ' puzzle stays unsolved until both are placed again.
                For k = 2 To 5
                    place(pz, k, k)
                Next
                place(pz, 0, 1)
                place(pz, 1, 0)
                Assert.Equal(6, pz.table.Controls.Count)
                Assert.False(pz.bttnclose.Enabled)
                place(pz, 0, 0)
                Assert.Equal(5, pz.table.Controls.Count)
                place(pz, 1, 1)
                Assert.True(pz.bttnclose.Enabled)
                wait(1000)
                Assert.False(pz.tblpieces.Visible)
                pz.bttnclose.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Drags the piece cut as Image(piece) into the grid cell that piece number cell belongs in.
    ''' </summary>
    Private Sub place(ByVal pz As puzzle, ByVal piece As Integer, ByVal cell As Integer)
        ' Find searches nested controls too, and First skips any disposed control that still
        ' carries the name; it throws if none is left.
        Dim pb As PictureBox = pz.Controls.Find("Image" & piece, True).First(Function(c) Not c.IsDisposed)
        Dim grab As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        invoke(pz, "pbMouseDown", pb, grab)
        Dim w As Integer = pz.table.GetColumnWidths(0)
        Dim h As Integer = pz.table.GetRowHeights(0)
        ' Cells run down the columns: column is cell \ 3 and row is cell Mod 3. For example, cell
        ' 4 maps to the centre of column 1, row 1, at (1.5w, 1.5h). Every cell is sized from
        ' column 0 and row 0.
        Cursor.Position = pz.table.PointToScreen(New Point((cell \ 3) * w + w \ 2, (cell Mod 3) * h + h \ 2))
        invoke(pz, "pbMouseUp", pb, grab)
        wait(20)
    End Sub

    <Fact>
    Sub the_duck_flies_and_turns_back_at_the_edge()
        run(Sub()
                Dim dk = My.Forms.duck
                dk.preview = True
                dk.Show()
                wait(100)
                ' With the timer stopped, the duck moves only on the ticks invoked below.
                dk.Timer1.Stop()
                Dim maxx As Integer = dk.sky.ClientSize.Width - dk.fly.Width
                setfield(dk, "m_X", maxx - 5)
                setfield(dk, "m_Y", 50)
                setfield(dk, "m_Dx", 20)
                setfield(dk, "m_Dy", 10)
                ' Starting at X = maxx - 5, a step of 20 would pass maxx, so the duck stops at
                ' maxx with Dx = -20 and Y = 50 + 10 = 60. The next tick gives (maxx - 20, 70).
                invoke(dk, "Timer1_Tick", dk, EventArgs.Empty)
                Assert.Equal(-20, field(dk, "m_Dx"))
                wait(50)
                Assert.Equal(New Point(maxx, 60), dk.fly.Location)
                invoke(dk, "Timer1_Tick", dk, EventArgs.Empty)
                wait(50)
                Assert.Equal(New Point(maxx - 20, 70), dk.fly.Location)
                Assert.Equal(0, field(dk, "direction"))
                dk.Close()
            End Sub)
    End Sub

    <Fact>
    Sub a_shot_at_the_duck_kills_it_a_shot_beside_it_does_not_and_the_last_kill_unlocks()
        run(Sub()
                Dim dk = My.Forms.duck
                ' A single kill is required, so one hit should unlock.
                dk.killsreq = 1
                dk.Show()
                wait(200)
                dk.Timer1.Stop()
                wait(100)
                ' A shot at (2,2) is inside the duck's box, yet it must not kill; only the centre
                ' shot does.
                invoke(dk, "fly_MouseDown", dk.fly, New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
                Assert.False(field(dk, "dead"))
                invoke(dk, "fly_MouseDown", dk.fly, New MouseEventArgs(MouseButtons.Left, 1, dk.fly.Width \ 2, dk.fly.Height \ 2, 0))
                Assert.True(field(dk, "dead"))
                invoke(dk, "sky_MouseDown", dk.sky, New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)) ' a shot while it falls
                ' The loop polls for up to ten seconds while the fall and the unlock play out.
                Dim until As Date = Now.AddSeconds(10)
                Do While dk.bttnlock.Text <> "Unlocked" And Now < until
                    wait(50)
                Loop
                Assert.Equal("1", dk.lblkillsmade.Text)
                Assert.Equal("Unlocked", dk.bttnlock.Text)
                dk.bttnlock.PerformClick()
            End Sub)
    End Sub
End Class
