<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class puzzleimages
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(puzzleimages))
        Me.pbutterfly = New System.Windows.Forms.RadioButton
        Me.pelephant = New System.Windows.Forms.RadioButton
        Me.phippo = New System.Windows.Forms.RadioButton
        Me.ppanda = New System.Windows.Forms.RadioButton
        Me.pturtle = New System.Windows.Forms.RadioButton
        Me.pdolphin = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.chkrandom = New System.Windows.Forms.CheckBox
        Me.bttnpuzzleprev = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbutterfly
        '
        Me.pbutterfly.Appearance = System.Windows.Forms.Appearance.Button
        Me.pbutterfly.BackColor = System.Drawing.SystemColors.Control
        Me.pbutterfly.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbutterfly.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.pbutterfly.FlatAppearance.BorderSize = 0
        Me.pbutterfly.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbutterfly.Image = CType(resources.GetObject("pbutterfly.Image"), System.Drawing.Image)
        Me.pbutterfly.Location = New System.Drawing.Point(168, 168)
        Me.pbutterfly.Name = "pbutterfly"
        Me.pbutterfly.Size = New System.Drawing.Size(135, 135)
        Me.pbutterfly.TabIndex = 159
        Me.pbutterfly.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.pbutterfly.UseVisualStyleBackColor = True
        '
        'pelephant
        '
        Me.pelephant.Appearance = System.Windows.Forms.Appearance.Button
        Me.pelephant.BackColor = System.Drawing.SystemColors.Control
        Me.pelephant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pelephant.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.pelephant.FlatAppearance.BorderSize = 0
        Me.pelephant.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pelephant.Image = CType(resources.GetObject("pelephant.Image"), System.Drawing.Image)
        Me.pelephant.Location = New System.Drawing.Point(168, 22)
        Me.pelephant.Name = "pelephant"
        Me.pelephant.Size = New System.Drawing.Size(135, 135)
        Me.pelephant.TabIndex = 160
        Me.pelephant.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.pelephant.UseVisualStyleBackColor = True
        '
        'phippo
        '
        Me.phippo.Appearance = System.Windows.Forms.Appearance.Button
        Me.phippo.BackColor = System.Drawing.SystemColors.Control
        Me.phippo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.phippo.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.phippo.FlatAppearance.BorderSize = 0
        Me.phippo.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.phippo.Image = CType(resources.GetObject("phippo.Image"), System.Drawing.Image)
        Me.phippo.Location = New System.Drawing.Point(315, 22)
        Me.phippo.Name = "phippo"
        Me.phippo.Size = New System.Drawing.Size(135, 135)
        Me.phippo.TabIndex = 161
        Me.phippo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.phippo.UseVisualStyleBackColor = True
        '
        'ppanda
        '
        Me.ppanda.Appearance = System.Windows.Forms.Appearance.Button
        Me.ppanda.BackColor = System.Drawing.SystemColors.Control
        Me.ppanda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ppanda.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.ppanda.FlatAppearance.BorderSize = 0
        Me.ppanda.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ppanda.Image = CType(resources.GetObject("ppanda.Image"), System.Drawing.Image)
        Me.ppanda.Location = New System.Drawing.Point(21, 168)
        Me.ppanda.Name = "ppanda"
        Me.ppanda.Size = New System.Drawing.Size(135, 135)
        Me.ppanda.TabIndex = 162
        Me.ppanda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ppanda.UseVisualStyleBackColor = True
        '
        'pturtle
        '
        Me.pturtle.Appearance = System.Windows.Forms.Appearance.Button
        Me.pturtle.BackColor = System.Drawing.SystemColors.Control
        Me.pturtle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pturtle.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.pturtle.FlatAppearance.BorderSize = 0
        Me.pturtle.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pturtle.Image = CType(resources.GetObject("pturtle.Image"), System.Drawing.Image)
        Me.pturtle.Location = New System.Drawing.Point(21, 22)
        Me.pturtle.Name = "pturtle"
        Me.pturtle.Size = New System.Drawing.Size(135, 135)
        Me.pturtle.TabIndex = 163
        Me.pturtle.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.pturtle.UseVisualStyleBackColor = True
        '
        'pdolphin
        '
        Me.pdolphin.Appearance = System.Windows.Forms.Appearance.Button
        Me.pdolphin.BackColor = System.Drawing.SystemColors.Control
        Me.pdolphin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pdolphin.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.pdolphin.FlatAppearance.BorderSize = 0
        Me.pdolphin.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pdolphin.Image = CType(resources.GetObject("pdolphin.Image"), System.Drawing.Image)
        Me.pdolphin.Location = New System.Drawing.Point(315, 168)
        Me.pdolphin.Name = "pdolphin"
        Me.pdolphin.Size = New System.Drawing.Size(135, 135)
        Me.pdolphin.TabIndex = 164
        Me.pdolphin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.pdolphin.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pbutterfly)
        Me.GroupBox1.Controls.Add(Me.pdolphin)
        Me.GroupBox1.Controls.Add(Me.pelephant)
        Me.GroupBox1.Controls.Add(Me.pturtle)
        Me.GroupBox1.Controls.Add(Me.phippo)
        Me.GroupBox1.Controls.Add(Me.ppanda)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(468, 323)
        Me.GroupBox1.TabIndex = 165
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Image"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Location = New System.Drawing.Point(327, 370)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(156, 32)
        Me.Panel1.TabIndex = 166
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 27)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(81, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 27)
        Me.Button2.TabIndex = 47
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 334)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 13)
        Me.Label1.TabIndex = 167
        Me.Label1.Text = "Images created by and used courtesy of"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(204, 334)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(63, 13)
        Me.LinkLabel1.TabIndex = 168
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "visualpharm"
        '
        'chkrandom
        '
        Me.chkrandom.AutoSize = True
        Me.chkrandom.Location = New System.Drawing.Point(414, 333)
        Me.chkrandom.Name = "chkrandom"
        Me.chkrandom.Size = New System.Drawing.Size(66, 17)
        Me.chkrandom.TabIndex = 169
        Me.chkrandom.Text = "Random"
        Me.chkrandom.UseVisualStyleBackColor = True
        '
        'bttnpuzzleprev
        '
        Me.bttnpuzzleprev.AutoSize = True
        Me.bttnpuzzleprev.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bttnpuzzleprev.FlatAppearance.BorderSize = 0
        Me.bttnpuzzleprev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bttnpuzzleprev.Image = CType(resources.GetObject("bttnpuzzleprev.Image"), System.Drawing.Image)
        Me.bttnpuzzleprev.Location = New System.Drawing.Point(15, 370)
        Me.bttnpuzzleprev.Margin = New System.Windows.Forms.Padding(4)
        Me.bttnpuzzleprev.Name = "bttnpuzzleprev"
        Me.bttnpuzzleprev.Size = New System.Drawing.Size(77, 28)
        Me.bttnpuzzleprev.TabIndex = 170
        Me.bttnpuzzleprev.Text = "Preview"
        Me.bttnpuzzleprev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bttnpuzzleprev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnpuzzleprev.UseVisualStyleBackColor = True
        '
        'puzzleimages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 411)
        Me.Controls.Add(Me.bttnpuzzleprev)
        Me.Controls.Add(Me.chkrandom)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "puzzleimages"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select a Puzzle Image"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbutterfly As System.Windows.Forms.RadioButton
    Friend WithEvents pelephant As System.Windows.Forms.RadioButton
    Friend WithEvents phippo As System.Windows.Forms.RadioButton
    Friend WithEvents ppanda As System.Windows.Forms.RadioButton
    Friend WithEvents pturtle As System.Windows.Forms.RadioButton
    Friend WithEvents pdolphin As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents chkrandom As System.Windows.Forms.CheckBox
    Friend WithEvents bttnpuzzleprev As System.Windows.Forms.Button
End Class
