<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LotteryMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LotteryMain))
        Me.Question = New System.Windows.Forms.Label()
        Me.PBNumbers = New System.Windows.Forms.Button()
        Me.MMNumbers = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Files0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenPB = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMM = New System.Windows.Forms.ToolStripMenuItem()
        Me.Gone = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerLotteryDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerBallDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MegaMillionsDataToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramDocumentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramVersionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadmeFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegalStuffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cute = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Question
        '
        Me.Question.AutoSize = True
        Me.Question.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Question.Location = New System.Drawing.Point(6, 33)
        Me.Question.Name = "Question"
        Me.Question.Size = New System.Drawing.Size(266, 19)
        Me.Question.TabIndex = 0
        Me.Question.Text = "Are You Picking Numbers For The"
        '
        'PBNumbers
        '
        Me.PBNumbers.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBNumbers.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBNumbers.ForeColor = System.Drawing.Color.Black
        Me.PBNumbers.Location = New System.Drawing.Point(10, 55)
        Me.PBNumbers.Name = "PBNumbers"
        Me.PBNumbers.Size = New System.Drawing.Size(103, 33)
        Me.PBNumbers.TabIndex = 1
        Me.PBNumbers.Text = "PowerBall"
        Me.PBNumbers.UseVisualStyleBackColor = False
        '
        'MMNumbers
        '
        Me.MMNumbers.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MMNumbers.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MMNumbers.ForeColor = System.Drawing.Color.Black
        Me.MMNumbers.Location = New System.Drawing.Point(169, 55)
        Me.MMNumbers.Name = "MMNumbers"
        Me.MMNumbers.Size = New System.Drawing.Size(103, 33)
        Me.MMNumbers.TabIndex = 2
        Me.MMNumbers.Text = "MegaMillions"
        Me.MMNumbers.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Files0, Me.OptionsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(280, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Files0
        '
        Me.Files0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenPB, Me.OpenMM, Me.Gone})
        Me.Files0.Name = "Files0"
        Me.Files0.Size = New System.Drawing.Size(42, 20)
        Me.Files0.Text = "&Files"
        '
        'OpenPB
        '
        Me.OpenPB.Enabled = False
        Me.OpenPB.Name = "OpenPB"
        Me.OpenPB.Size = New System.Drawing.Size(230, 22)
        Me.OpenPB.Text = "Open &PowerBall Numbers"
        '
        'OpenMM
        '
        Me.OpenMM.Enabled = False
        Me.OpenMM.Name = "OpenMM"
        Me.OpenMM.Size = New System.Drawing.Size(230, 22)
        Me.OpenMM.Text = "Open &MegaMillions Numbers"
        '
        'Gone
        '
        Me.Gone.Name = "Gone"
        Me.Gone.Size = New System.Drawing.Size(230, 22)
        Me.Gone.Text = "&Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PowerLotteryDataToolStripMenuItem, Me.PowerBallDataToolStripMenuItem, Me.MegaMillionsDataToolStripMenuItem1, Me.ProgramDocumentationToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.OptionsToolStripMenuItem.Text = " &About and More"
        '
        'PowerLotteryDataToolStripMenuItem
        '
        Me.PowerLotteryDataToolStripMenuItem.Name = "PowerLotteryDataToolStripMenuItem"
        Me.PowerLotteryDataToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.PowerLotteryDataToolStripMenuItem.Text = "Power Lottery Program"
        '
        'PowerBallDataToolStripMenuItem
        '
        Me.PowerBallDataToolStripMenuItem.Name = "PowerBallDataToolStripMenuItem"
        Me.PowerBallDataToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.PowerBallDataToolStripMenuItem.Text = "Powerball Information"
        '
        'MegaMillionsDataToolStripMenuItem1
        '
        Me.MegaMillionsDataToolStripMenuItem1.Name = "MegaMillionsDataToolStripMenuItem1"
        Me.MegaMillionsDataToolStripMenuItem1.Size = New System.Drawing.Size(212, 22)
        Me.MegaMillionsDataToolStripMenuItem1.Text = "MegaMillions Information"
        '
        'ProgramDocumentationToolStripMenuItem
        '
        Me.ProgramDocumentationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgramVersionsToolStripMenuItem1, Me.ReadmeFileToolStripMenuItem, Me.LegalStuffToolStripMenuItem})
        Me.ProgramDocumentationToolStripMenuItem.Name = "ProgramDocumentationToolStripMenuItem"
        Me.ProgramDocumentationToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ProgramDocumentationToolStripMenuItem.Text = "Program Documentation"
        '
        'ProgramVersionsToolStripMenuItem1
        '
        Me.ProgramVersionsToolStripMenuItem1.Name = "ProgramVersionsToolStripMenuItem1"
        Me.ProgramVersionsToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.ProgramVersionsToolStripMenuItem1.Text = "Program Versions"
        '
        'ReadmeFileToolStripMenuItem
        '
        Me.ReadmeFileToolStripMenuItem.Name = "ReadmeFileToolStripMenuItem"
        Me.ReadmeFileToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ReadmeFileToolStripMenuItem.Text = "Readme File"
        '
        'LegalStuffToolStripMenuItem
        '
        Me.LegalStuffToolStripMenuItem.Name = "LegalStuffToolStripMenuItem"
        Me.LegalStuffToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.LegalStuffToolStripMenuItem.Text = "Legal Stuff"
        '
        'Cute
        '
        Me.Cute.AutoSize = True
        Me.Cute.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cute.Location = New System.Drawing.Point(129, 62)
        Me.Cute.Name = "Cute"
        Me.Cute.Size = New System.Drawing.Size(27, 19)
        Me.Cute.TabIndex = 4
        Me.Cute.Text = "Or"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(104, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Lottery?"
        '
        'LotteryMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Red
        Me.ClientSize = New System.Drawing.Size(280, 123)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cute)
        Me.Controls.Add(Me.MMNumbers)
        Me.Controls.Add(Me.PBNumbers)
        Me.Controls.Add(Me.Question)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "LotteryMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Make Your Choice"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Question As System.Windows.Forms.Label
    Friend WithEvents PBNumbers As System.Windows.Forms.Button
    Friend WithEvents MMNumbers As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Cute As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Files0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenPB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Gone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerLotteryDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerBallDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MegaMillionsDataToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramDocumentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramVersionsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadmeFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegalStuffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
