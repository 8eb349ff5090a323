<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class puzzle
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(puzzle))
        Me.tblpieces = New System.Windows.Forms.TableLayoutPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.table = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.bttnclose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.hpnl1 = New System.Windows.Forms.Panel()
        Me.hpnl2 = New System.Windows.Forms.Panel()
        Me.lblxbttn = New System.Windows.Forms.Label()
        Me.pbnice = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pbnice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblpieces
        '
        Me.tblpieces.AutoSize = True
        Me.tblpieces.BackColor = System.Drawing.Color.MistyRose
        Me.tblpieces.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblpieces.ColumnCount = 1
        Me.tblpieces.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblpieces.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tblpieces.Location = New System.Drawing.Point(25, 18)
        Me.tblpieces.Name = "tblpieces"
        Me.tblpieces.RowCount = 1
        Me.tblpieces.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblpieces.Size = New System.Drawing.Size(207, 32)
        Me.tblpieces.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'table
        '
        Me.table.AutoSize = True
        Me.table.BackColor = System.Drawing.Color.PaleGreen
        Me.table.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.table.ColumnCount = 2
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.table.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.table.Location = New System.Drawing.Point(281, 184)
        Me.table.Name = "table"
        Me.table.RowCount = 3
        Me.table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.table.Size = New System.Drawing.Size(200, 100)
        Me.table.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.PaleGreen
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(321, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Padding = New System.Windows.Forms.Padding(5)
        Me.PictureBox1.Size = New System.Drawing.Size(261, 261)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'bttnclose
        '
        Me.bttnclose.Enabled = False
        Me.bttnclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bttnclose.Image = CType(resources.GetObject("bttnclose.Image"), System.Drawing.Image)
        Me.bttnclose.Location = New System.Drawing.Point(19, 170)
        Me.bttnclose.Name = "bttnclose"
        Me.bttnclose.Size = New System.Drawing.Size(243, 114)
        Me.bttnclose.TabIndex = 3
        Me.bttnclose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bttnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnclose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 125)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Drag the puzzle pieces from above to the grid at right to complete the puzzle and" & _
    " enable the button below to close this window and turn off the alarm."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pbnice)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.table)
        Me.Panel1.Controls.Add(Me.bttnclose)
        Me.Panel1.Location = New System.Drawing.Point(12, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(608, 326)
        Me.Panel1.TabIndex = 5
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(368, 300)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(63, 13)
        Me.LinkLabel1.TabIndex = 170
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "visualpharm"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(180, 300)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 13)
        Me.Label3.TabIndex = 169
        Me.Label3.Text = "Image created by and used courtesy of"
        '
        'Timer2
        '
        Me.Timer2.Interval = 50
        '
        'hpnl1
        '
        Me.hpnl1.Location = New System.Drawing.Point(418, 35)
        Me.hpnl1.Name = "hpnl1"
        Me.hpnl1.Size = New System.Drawing.Size(55, 49)
        Me.hpnl1.TabIndex = 6
        Me.hpnl1.Visible = False
        '
        'hpnl2
        '
        Me.hpnl2.Location = New System.Drawing.Point(517, 40)
        Me.hpnl2.Name = "hpnl2"
        Me.hpnl2.Size = New System.Drawing.Size(46, 43)
        Me.hpnl2.TabIndex = 7
        Me.hpnl2.Visible = False
        '
        'lblxbttn
        '
        Me.lblxbttn.AutoSize = True
        Me.lblxbttn.Location = New System.Drawing.Point(435, 3)
        Me.lblxbttn.Name = "lblxbttn"
        Me.lblxbttn.Size = New System.Drawing.Size(272, 13)
        Me.lblxbttn.TabIndex = 8
        Me.lblxbttn.Text = "(""x"" button will not be available when alarm is sounding.)"
        Me.lblxbttn.Visible = False
        '
        'pbnice
        '
        Me.pbnice.Image = CType(resources.GetObject("pbnice.Image"), System.Drawing.Image)
        Me.pbnice.Location = New System.Drawing.Point(23, 23)
        Me.pbnice.Name = "pbnice"
        Me.pbnice.Size = New System.Drawing.Size(239, 128)
        Me.pbnice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbnice.TabIndex = 171
        Me.pbnice.TabStop = False
        Me.pbnice.Visible = False
        '
        'puzzle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblxbttn)
        Me.Controls.Add(Me.hpnl2)
        Me.Controls.Add(Me.hpnl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tblpieces)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "puzzle"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wake Up and Solve the Puzzle!"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbnice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tblpieces As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bttnclose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents hpnl1 As System.Windows.Forms.Panel
    Friend WithEvents hpnl2 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblxbttn As System.Windows.Forms.Label
    Friend WithEvents pbnice As System.Windows.Forms.PictureBox

End Class
