<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class duckop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(duckop))
        Me.speed = New System.Windows.Forms.GroupBox()
        Me.rbttnslow = New System.Windows.Forms.RadioButton()
        Me.rbttnfast = New System.Windows.Forms.RadioButton()
        Me.cmbokills = New System.Windows.Forms.ComboBox()
        Me.bttnOK = New System.Windows.Forms.Button()
        Me.bttnCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bttnpuzzleprev = New System.Windows.Forms.Button()
        Me.speed.SuspendLayout()
        Me.SuspendLayout()
        '
        'speed
        '
        Me.speed.Controls.Add(Me.rbttnslow)
        Me.speed.Controls.Add(Me.rbttnfast)
        Me.speed.Location = New System.Drawing.Point(12, 12)
        Me.speed.Name = "speed"
        Me.speed.Size = New System.Drawing.Size(93, 82)
        Me.speed.TabIndex = 0
        Me.speed.TabStop = False
        Me.speed.Text = "Flight Speed:"
        '
        'rbttnslow
        '
        Me.rbttnslow.AutoSize = True
        Me.rbttnslow.Location = New System.Drawing.Point(11, 48)
        Me.rbttnslow.Name = "rbttnslow"
        Me.rbttnslow.Size = New System.Drawing.Size(48, 17)
        Me.rbttnslow.TabIndex = 1
        Me.rbttnslow.TabStop = True
        Me.rbttnslow.Text = "Slow"
        Me.rbttnslow.UseVisualStyleBackColor = True
        '
        'rbttnfast
        '
        Me.rbttnfast.AutoSize = True
        Me.rbttnfast.Location = New System.Drawing.Point(11, 25)
        Me.rbttnfast.Name = "rbttnfast"
        Me.rbttnfast.Size = New System.Drawing.Size(45, 17)
        Me.rbttnfast.TabIndex = 0
        Me.rbttnfast.TabStop = True
        Me.rbttnfast.Text = "Fast"
        Me.rbttnfast.UseVisualStyleBackColor = True
        '
        'cmbokills
        '
        Me.cmbokills.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbokills.FormattingEnabled = True
        Me.cmbokills.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbokills.Location = New System.Drawing.Point(114, 29)
        Me.cmbokills.Name = "cmbokills"
        Me.cmbokills.Size = New System.Drawing.Size(77, 21)
        Me.cmbokills.TabIndex = 1
        '
        'bttnOK
        '
        Me.bttnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bttnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bttnOK.Location = New System.Drawing.Point(25, 108)
        Me.bttnOK.Name = "bttnOK"
        Me.bttnOK.Size = New System.Drawing.Size(73, 23)
        Me.bttnOK.TabIndex = 2
        Me.bttnOK.Text = "OK"
        Me.bttnOK.UseVisualStyleBackColor = True
        '
        'bttnCancel
        '
        Me.bttnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bttnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttnCancel.Location = New System.Drawing.Point(104, 108)
        Me.bttnCancel.Name = "bttnCancel"
        Me.bttnCancel.Size = New System.Drawing.Size(73, 23)
        Me.bttnCancel.TabIndex = 3
        Me.bttnCancel.Text = "Cancel"
        Me.bttnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(111, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Kills required:"
        '
        'bttnpuzzleprev
        '
        Me.bttnpuzzleprev.AutoSize = True
        Me.bttnpuzzleprev.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bttnpuzzleprev.FlatAppearance.BorderSize = 0
        Me.bttnpuzzleprev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bttnpuzzleprev.Image = CType(resources.GetObject("bttnpuzzleprev.Image"), System.Drawing.Image)
        Me.bttnpuzzleprev.Location = New System.Drawing.Point(114, 58)
        Me.bttnpuzzleprev.Margin = New System.Windows.Forms.Padding(4)
        Me.bttnpuzzleprev.Name = "bttnpuzzleprev"
        Me.bttnpuzzleprev.Size = New System.Drawing.Size(77, 28)
        Me.bttnpuzzleprev.TabIndex = 137
        Me.bttnpuzzleprev.Text = "Preview"
        Me.bttnpuzzleprev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bttnpuzzleprev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnpuzzleprev.UseVisualStyleBackColor = True
        '
        'duckop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(202, 140)
        Me.Controls.Add(Me.bttnpuzzleprev)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bttnCancel)
        Me.Controls.Add(Me.bttnOK)
        Me.Controls.Add(Me.cmbokills)
        Me.Controls.Add(Me.speed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "duckop"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Duck Shoot Options"
        Me.speed.ResumeLayout(False)
        Me.speed.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents speed As System.Windows.Forms.GroupBox
    Friend WithEvents rbttnslow As System.Windows.Forms.RadioButton
    Friend WithEvents rbttnfast As System.Windows.Forms.RadioButton
    Friend WithEvents cmbokills As System.Windows.Forms.ComboBox
    Friend WithEvents bttnOK As System.Windows.Forms.Button
    Friend WithEvents bttnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bttnpuzzleprev As System.Windows.Forms.Button
End Class
