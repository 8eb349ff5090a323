<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class duck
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(duck))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.fly = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.sky = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ground = New System.Windows.Forms.Panel()
        Me.lblkillsmade = New System.Windows.Forms.Label()
        Me.lblkillsreq = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bttnlock = New System.Windows.Forms.Button()
        CType(Me.fly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sky.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ground.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'fly
        '
        Me.fly.BackColor = System.Drawing.Color.Transparent
        Me.fly.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.fly.Image = CType(resources.GetObject("fly.Image"), System.Drawing.Image)
        Me.fly.Location = New System.Drawing.Point(48, 9)
        Me.fly.Name = "fly"
        Me.fly.Size = New System.Drawing.Size(234, 167)
        Me.fly.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fly.TabIndex = 1
        Me.fly.TabStop = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'sky
        '
        Me.sky.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sky.Controls.Add(Me.PictureBox1)
        Me.sky.Controls.Add(Me.ground)
        Me.sky.Controls.Add(Me.fly)
        Me.sky.Location = New System.Drawing.Point(2, 0)
        Me.sky.Name = "sky"
        Me.sky.Size = New System.Drawing.Size(1105, 589)
        Me.sky.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(400, 174)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(208, 101)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'ground
        '
        Me.ground.BackgroundImage = CType(resources.GetObject("ground.BackgroundImage"), System.Drawing.Image)
        Me.ground.Controls.Add(Me.lblkillsmade)
        Me.ground.Controls.Add(Me.lblkillsreq)
        Me.ground.Controls.Add(Me.Label2)
        Me.ground.Controls.Add(Me.Label1)
        Me.ground.Controls.Add(Me.bttnlock)
        Me.ground.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ground.Location = New System.Drawing.Point(0, 493)
        Me.ground.Name = "ground"
        Me.ground.Size = New System.Drawing.Size(1105, 96)
        Me.ground.TabIndex = 2
        '
        'lblkillsmade
        '
        Me.lblkillsmade.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblkillsmade.AutoSize = True
        Me.lblkillsmade.BackColor = System.Drawing.Color.Transparent
        Me.lblkillsmade.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkillsmade.ForeColor = System.Drawing.Color.Yellow
        Me.lblkillsmade.Location = New System.Drawing.Point(393, 54)
        Me.lblkillsmade.Name = "lblkillsmade"
        Me.lblkillsmade.Size = New System.Drawing.Size(26, 29)
        Me.lblkillsmade.TabIndex = 4
        Me.lblkillsmade.Text = "0"
        '
        'lblkillsreq
        '
        Me.lblkillsreq.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblkillsreq.AutoSize = True
        Me.lblkillsreq.BackColor = System.Drawing.Color.Transparent
        Me.lblkillsreq.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkillsreq.ForeColor = System.Drawing.Color.Yellow
        Me.lblkillsreq.Location = New System.Drawing.Point(251, 54)
        Me.lblkillsreq.Name = "lblkillsreq"
        Me.lblkillsreq.Size = New System.Drawing.Size(22, 29)
        Me.lblkillsreq.TabIndex = 3
        Me.lblkillsreq.Text = "1"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(282, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Kills made:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(11, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(244, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kills required to unlock:"
        '
        'bttnlock
        '
        Me.bttnlock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bttnlock.Image = CType(resources.GetObject("bttnlock.Image"), System.Drawing.Image)
        Me.bttnlock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bttnlock.Location = New System.Drawing.Point(988, 38)
        Me.bttnlock.Name = "bttnlock"
        Me.bttnlock.Size = New System.Drawing.Size(101, 46)
        Me.bttnlock.TabIndex = 0
        Me.bttnlock.Text = "Locked"
        Me.bttnlock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bttnlock.UseVisualStyleBackColor = True
        '
        'duck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SkyBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1108, 590)
        Me.Controls.Add(Me.sky)
        Me.Cursor = System.Windows.Forms.Cursors.Cross
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "duck"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.fly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sky.ResumeLayout(False)
        Me.sky.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ground.ResumeLayout(False)
        Me.ground.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents fly As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents sky As System.Windows.Forms.Panel
    Friend WithEvents ground As System.Windows.Forms.Panel
    Friend WithEvents lblkillsmade As System.Windows.Forms.Label
    Friend WithEvents lblkillsreq As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bttnlock As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
