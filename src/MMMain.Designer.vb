<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Files1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OMM = New System.Windows.Forms.ToolStripMenuItem()
        Me.DMM = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllGone = New System.Windows.Forms.ToolStripMenuItem()
        Me.WBall1 = New System.Windows.Forms.TextBox()
        Me.WBall2 = New System.Windows.Forms.TextBox()
        Me.WBall3 = New System.Windows.Forms.TextBox()
        Me.WBall4 = New System.Windows.Forms.TextBox()
        Me.WBall5 = New System.Windows.Forms.TextBox()
        Me.MMBall = New System.Windows.Forms.TextBox()
        Me.WhatsWhat = New System.Windows.Forms.TextBox()
        Me.GenNum = New System.Windows.Forms.Button()
        Me.SavNum = New System.Windows.Forms.Button()
        Me.gen = New System.Windows.Forms.TextBox()
        Me.s2d = New System.Windows.Forms.TextBox()
        Me.Saved = New System.Windows.Forms.TextBox()
        Me.Gone = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Files1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(434, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Files1
        '
        Me.Files1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OMM, Me.DMM, Me.AllGone})
        Me.Files1.Name = "Files1"
        Me.Files1.Size = New System.Drawing.Size(42, 19)
        Me.Files1.Text = "&Files"
        '
        'OMM
        '
        Me.OMM.Enabled = False
        Me.OMM.Name = "OMM"
        Me.OMM.Size = New System.Drawing.Size(234, 22)
        Me.OMM.Text = "&Open MegaMillions Numbers"
        '
        'DMM
        '
        Me.DMM.Enabled = False
        Me.DMM.Name = "DMM"
        Me.DMM.Size = New System.Drawing.Size(234, 22)
        Me.DMM.Text = "&Delete MegaMillions Numbers"
        '
        'AllGone
        '
        Me.AllGone.Name = "AllGone"
        Me.AllGone.Size = New System.Drawing.Size(234, 22)
        Me.AllGone.Text = "&Exit All"
        '
        'WBall1
        '
        Me.WBall1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WBall1.Location = New System.Drawing.Point(22, 39)
        Me.WBall1.Name = "WBall1"
        Me.WBall1.Size = New System.Drawing.Size(45, 35)
        Me.WBall1.TabIndex = 0
        Me.WBall1.TabStop = False
        Me.WBall1.Text = "$"
        Me.WBall1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WBall2
        '
        Me.WBall2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WBall2.Location = New System.Drawing.Point(82, 39)
        Me.WBall2.Name = "WBall2"
        Me.WBall2.Size = New System.Drawing.Size(45, 35)
        Me.WBall2.TabIndex = 0
        Me.WBall2.TabStop = False
        Me.WBall2.Text = "$"
        Me.WBall2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WBall3
        '
        Me.WBall3.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WBall3.Location = New System.Drawing.Point(142, 39)
        Me.WBall3.Name = "WBall3"
        Me.WBall3.Size = New System.Drawing.Size(45, 35)
        Me.WBall3.TabIndex = 0
        Me.WBall3.TabStop = False
        Me.WBall3.Text = "$"
        Me.WBall3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WBall4
        '
        Me.WBall4.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WBall4.Location = New System.Drawing.Point(202, 39)
        Me.WBall4.Name = "WBall4"
        Me.WBall4.Size = New System.Drawing.Size(45, 35)
        Me.WBall4.TabIndex = 0
        Me.WBall4.TabStop = False
        Me.WBall4.Text = "$"
        Me.WBall4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WBall5
        '
        Me.WBall5.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WBall5.Location = New System.Drawing.Point(262, 39)
        Me.WBall5.Name = "WBall5"
        Me.WBall5.Size = New System.Drawing.Size(45, 35)
        Me.WBall5.TabIndex = 0
        Me.WBall5.TabStop = False
        Me.WBall5.Text = "$"
        Me.WBall5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MMBall
        '
        Me.MMBall.BackColor = System.Drawing.Color.Yellow
        Me.MMBall.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MMBall.ForeColor = System.Drawing.Color.Black
        Me.MMBall.Location = New System.Drawing.Point(362, 39)
        Me.MMBall.Name = "MMBall"
        Me.MMBall.Size = New System.Drawing.Size(45, 35)
        Me.MMBall.TabIndex = 0
        Me.MMBall.TabStop = False
        Me.MMBall.Text = "$"
        Me.MMBall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WhatsWhat
        '
        Me.WhatsWhat.Location = New System.Drawing.Point(22, 96)
        Me.WhatsWhat.Name = "WhatsWhat"
        Me.WhatsWhat.Size = New System.Drawing.Size(385, 26)
        Me.WhatsWhat.TabIndex = 0
        Me.WhatsWhat.TabStop = False
        Me.WhatsWhat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GenNum
        '
        Me.GenNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GenNum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenNum.Location = New System.Drawing.Point(22, 137)
        Me.GenNum.Name = "GenNum"
        Me.GenNum.Size = New System.Drawing.Size(90, 40)
        Me.GenNum.TabIndex = 1
        Me.GenNum.Text = "Generate Numbers"
        Me.GenNum.UseVisualStyleBackColor = False
        '
        'SavNum
        '
        Me.SavNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SavNum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SavNum.Location = New System.Drawing.Point(24, 194)
        Me.SavNum.Name = "SavNum"
        Me.SavNum.Size = New System.Drawing.Size(90, 40)
        Me.SavNum.TabIndex = 2
        Me.SavNum.Text = "Save Numbers"
        Me.SavNum.UseVisualStyleBackColor = False
        '
        'gen
        '
        Me.gen.Location = New System.Drawing.Point(322, 139)
        Me.gen.Name = "gen"
        Me.gen.Size = New System.Drawing.Size(40, 26)
        Me.gen.TabIndex = 0
        Me.gen.TabStop = False
        Me.gen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        's2d
        '
        Me.s2d.Location = New System.Drawing.Point(322, 180)
        Me.s2d.Name = "s2d"
        Me.s2d.Size = New System.Drawing.Size(40, 26)
        Me.s2d.TabIndex = 0
        Me.s2d.TabStop = False
        Me.s2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Saved
        '
        Me.Saved.Location = New System.Drawing.Point(322, 220)
        Me.Saved.Name = "Saved"
        Me.Saved.Size = New System.Drawing.Size(40, 26)
        Me.Saved.TabIndex = 0
        Me.Saved.TabStop = False
        Me.Saved.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gone
        '
        Me.Gone.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Gone.Location = New System.Drawing.Point(387, 137)
        Me.Gone.Name = "Gone"
        Me.Gone.Size = New System.Drawing.Size(20, 96)
        Me.Gone.TabIndex = 3
        Me.Gone.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(160, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "# Of Sets Generated"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(137, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "# Of Sets Saved To File"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(170, 223)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 19)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Is This Set Saved?"
        '
        'MMMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 262)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Gone)
        Me.Controls.Add(Me.Saved)
        Me.Controls.Add(Me.s2d)
        Me.Controls.Add(Me.gen)
        Me.Controls.Add(Me.SavNum)
        Me.Controls.Add(Me.GenNum)
        Me.Controls.Add(Me.WhatsWhat)
        Me.Controls.Add(Me.MMBall)
        Me.Controls.Add(Me.WBall5)
        Me.Controls.Add(Me.WBall4)
        Me.Controls.Add(Me.WBall3)
        Me.Controls.Add(Me.WBall2)
        Me.Controls.Add(Me.WBall1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "MMMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hex-MMN-Gen - 5/70 - 1/25"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Files1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OMM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DMM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllGone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WBall1 As System.Windows.Forms.TextBox
    Friend WithEvents WBall2 As System.Windows.Forms.TextBox
    Friend WithEvents WBall3 As System.Windows.Forms.TextBox
    Friend WithEvents WBall4 As System.Windows.Forms.TextBox
    Friend WithEvents WBall5 As System.Windows.Forms.TextBox
    Friend WithEvents MMBall As System.Windows.Forms.TextBox
    Friend WithEvents WhatsWhat As System.Windows.Forms.TextBox
    Friend WithEvents GenNum As System.Windows.Forms.Button
    Friend WithEvents SavNum As System.Windows.Forms.Button
    Friend WithEvents gen As System.Windows.Forms.TextBox
    Friend WithEvents s2d As System.Windows.Forms.TextBox
    Friend WithEvents Saved As System.Windows.Forms.TextBox
    Friend WithEvents Gone As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
