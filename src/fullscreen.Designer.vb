<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fullscreen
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
        Me.bttnexit = New System.Windows.Forms.Button()
        Me.lbldigits = New System.Windows.Forms.Label()
        Me.pnlalarmtime = New System.Windows.Forms.Panel()
        Me.lblalarmtime = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlalarmtime.SuspendLayout()
        Me.SuspendLayout()
        '
        'bttnexit
        '
        Me.bttnexit.Location = New System.Drawing.Point(143, 12)
        Me.bttnexit.Name = "bttnexit"
        Me.bttnexit.Size = New System.Drawing.Size(121, 31)
        Me.bttnexit.TabIndex = 55
        Me.bttnexit.TabStop = False
        Me.bttnexit.Text = "Exit full screen"
        Me.bttnexit.UseVisualStyleBackColor = True
        '
        'lbldigits
        '
        Me.lbldigits.AutoSize = True
        Me.lbldigits.ForeColor = System.Drawing.Color.Yellow
        Me.lbldigits.Location = New System.Drawing.Point(100, 286)
        Me.lbldigits.Name = "lbldigits"
        Me.lbldigits.Size = New System.Drawing.Size(39, 13)
        Me.lbldigits.TabIndex = 1
        Me.lbldigits.Text = "Label1"
        '
        'pnlalarmtime
        '
        Me.pnlalarmtime.AutoSize = True
        Me.pnlalarmtime.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlalarmtime.Controls.Add(Me.lblalarmtime)
        Me.pnlalarmtime.Location = New System.Drawing.Point(130, 395)
        Me.pnlalarmtime.Name = "pnlalarmtime"
        Me.pnlalarmtime.Size = New System.Drawing.Size(137, 42)
        Me.pnlalarmtime.TabIndex = 3
        Me.pnlalarmtime.Visible = False
        '
        'lblalarmtime
        '
        Me.lblalarmtime.AutoSize = True
        Me.lblalarmtime.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblalarmtime.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblalarmtime.Location = New System.Drawing.Point(3, 0)
        Me.lblalarmtime.Name = "lblalarmtime"
        Me.lblalarmtime.Size = New System.Drawing.Size(131, 42)
        Me.lblalarmtime.TabIndex = 1
        Me.lblalarmtime.Text = "Label3"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 30)
        Me.Button1.TabIndex = 56
        Me.Button1.Text = "Hide main window"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(789, 514)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(253, 44)
        Me.TableLayoutPanel1.TabIndex = 57
        '
        'fullscreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1063, 570)
        Me.Controls.Add(Me.bttnexit)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.pnlalarmtime)
        Me.Controls.Add(Me.lbldigits)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "fullscreen"
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlalarmtime.ResumeLayout(False)
        Me.pnlalarmtime.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bttnexit As System.Windows.Forms.Button
    Friend WithEvents lbldigits As System.Windows.Forms.Label
    Friend WithEvents pnlalarmtime As System.Windows.Forms.Panel
    Friend WithEvents lblalarmtime As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
