<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Test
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Test))
        Me.FrontofCardGroupBox = New System.Windows.Forms.GroupBox
        Me.CardFrontTextBox = New System.Windows.Forms.TextBox
        Me.BackofCardGroupBox = New System.Windows.Forms.GroupBox
        Me.CardBackTextbox = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.AnswerTextBox = New System.Windows.Forms.TextBox
        Me.SkipButton = New System.Windows.Forms.Button
        Me.CorrectButton = New System.Windows.Forms.Button
        Me.WrongButton = New System.Windows.Forms.Button
        Me.CheckAnsButton = New System.Windows.Forms.Button
        Me.ExactAnsCheckBox = New System.Windows.Forms.CheckBox
        Me.NextButton = New System.Windows.Forms.Button
        Me.SwitchCorrectButton = New System.Windows.Forms.Button
        Me.ScoreLabel = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SquareRootSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SquaredSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CubedSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlusMinusSignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StudyFlashCardsHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FrontofCardGroupBox.SuspendLayout()
        Me.BackofCardGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FrontofCardGroupBox
        '
        Me.FrontofCardGroupBox.Controls.Add(Me.CardFrontTextBox)
        Me.FrontofCardGroupBox.Location = New System.Drawing.Point(12, 27)
        Me.FrontofCardGroupBox.Name = "FrontofCardGroupBox"
        Me.FrontofCardGroupBox.Size = New System.Drawing.Size(219, 125)
        Me.FrontofCardGroupBox.TabIndex = 0
        Me.FrontofCardGroupBox.TabStop = False
        Me.FrontofCardGroupBox.Text = "Front of Card"
        '
        'CardFrontTextBox
        '
        Me.CardFrontTextBox.AcceptsReturn = True
        Me.CardFrontTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CardFrontTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.CardFrontTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CardFrontTextBox.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardFrontTextBox.Location = New System.Drawing.Point(8, 17)
        Me.CardFrontTextBox.Margin = New System.Windows.Forms.Padding(5)
        Me.CardFrontTextBox.Multiline = True
        Me.CardFrontTextBox.Name = "CardFrontTextBox"
        Me.CardFrontTextBox.ReadOnly = True
        Me.CardFrontTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CardFrontTextBox.Size = New System.Drawing.Size(203, 100)
        Me.CardFrontTextBox.TabIndex = 0
        '
        'BackofCardGroupBox
        '
        Me.BackofCardGroupBox.Controls.Add(Me.CardBackTextbox)
        Me.BackofCardGroupBox.Location = New System.Drawing.Point(237, 27)
        Me.BackofCardGroupBox.Name = "BackofCardGroupBox"
        Me.BackofCardGroupBox.Size = New System.Drawing.Size(219, 125)
        Me.BackofCardGroupBox.TabIndex = 8
        Me.BackofCardGroupBox.TabStop = False
        Me.BackofCardGroupBox.Text = "Back of Card"
        Me.BackofCardGroupBox.Visible = False
        '
        'CardBackTextbox
        '
        Me.CardBackTextbox.AcceptsReturn = True
        Me.CardBackTextbox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CardBackTextbox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.CardBackTextbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CardBackTextbox.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardBackTextbox.Location = New System.Drawing.Point(8, 17)
        Me.CardBackTextbox.Margin = New System.Windows.Forms.Padding(5)
        Me.CardBackTextbox.Multiline = True
        Me.CardBackTextbox.Name = "CardBackTextbox"
        Me.CardBackTextbox.ReadOnly = True
        Me.CardBackTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CardBackTextbox.Size = New System.Drawing.Size(203, 100)
        Me.CardBackTextbox.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AnswerTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(219, 125)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Answer"
        '
        'AnswerTextBox
        '
        Me.AnswerTextBox.AcceptsReturn = True
        Me.AnswerTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AnswerTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.AnswerTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AnswerTextBox.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnswerTextBox.Location = New System.Drawing.Point(8, 17)
        Me.AnswerTextBox.Margin = New System.Windows.Forms.Padding(5)
        Me.AnswerTextBox.Multiline = True
        Me.AnswerTextBox.Name = "AnswerTextBox"
        Me.AnswerTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AnswerTextBox.Size = New System.Drawing.Size(203, 100)
        Me.AnswerTextBox.TabIndex = 0
        '
        'SkipButton
        '
        Me.SkipButton.Location = New System.Drawing.Point(377, 247)
        Me.SkipButton.Name = "SkipButton"
        Me.SkipButton.Size = New System.Drawing.Size(79, 52)
        Me.SkipButton.TabIndex = 2
        Me.SkipButton.Text = "Skip"
        Me.SkipButton.UseVisualStyleBackColor = True
        '
        'CorrectButton
        '
        Me.CorrectButton.Location = New System.Drawing.Point(239, 167)
        Me.CorrectButton.Name = "CorrectButton"
        Me.CorrectButton.Size = New System.Drawing.Size(219, 35)
        Me.CorrectButton.TabIndex = 3
        Me.CorrectButton.Text = "Correct!"
        Me.CorrectButton.UseVisualStyleBackColor = True
        Me.CorrectButton.Visible = False
        '
        'WrongButton
        '
        Me.WrongButton.Location = New System.Drawing.Point(237, 208)
        Me.WrongButton.Name = "WrongButton"
        Me.WrongButton.Size = New System.Drawing.Size(218, 33)
        Me.WrongButton.TabIndex = 4
        Me.WrongButton.Text = "Wrong"
        Me.WrongButton.UseVisualStyleBackColor = True
        Me.WrongButton.Visible = False
        '
        'CheckAnsButton
        '
        Me.CheckAnsButton.Location = New System.Drawing.Point(238, 270)
        Me.CheckAnsButton.Name = "CheckAnsButton"
        Me.CheckAnsButton.Size = New System.Drawing.Size(133, 29)
        Me.CheckAnsButton.TabIndex = 1
        Me.CheckAnsButton.Text = "Check Answer"
        Me.CheckAnsButton.UseVisualStyleBackColor = True
        '
        'ExactAnsCheckBox
        '
        Me.ExactAnsCheckBox.AutoSize = True
        Me.ExactAnsCheckBox.Location = New System.Drawing.Point(237, 247)
        Me.ExactAnsCheckBox.Name = "ExactAnsCheckBox"
        Me.ExactAnsCheckBox.Size = New System.Drawing.Size(113, 17)
        Me.ExactAnsCheckBox.TabIndex = 5
        Me.ExactAnsCheckBox.Text = "Use Exact Answer"
        Me.ExactAnsCheckBox.UseVisualStyleBackColor = True
        '
        'NextButton
        '
        Me.NextButton.Location = New System.Drawing.Point(239, 208)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(217, 33)
        Me.NextButton.TabIndex = 3
        Me.NextButton.Text = "Next Discovery FlashCard"
        Me.NextButton.UseVisualStyleBackColor = True
        Me.NextButton.Visible = False
        '
        'SwitchCorrectButton
        '
        Me.SwitchCorrectButton.Location = New System.Drawing.Point(238, 167)
        Me.SwitchCorrectButton.Name = "SwitchCorrectButton"
        Me.SwitchCorrectButton.Size = New System.Drawing.Size(218, 35)
        Me.SwitchCorrectButton.TabIndex = 2
        Me.SwitchCorrectButton.Text = "Switch to Correct"
        Me.SwitchCorrectButton.UseVisualStyleBackColor = True
        Me.SwitchCorrectButton.Visible = False
        '
        'ScoreLabel
        '
        Me.ScoreLabel.AutoSize = True
        Me.ScoreLabel.Location = New System.Drawing.Point(12, 286)
        Me.ScoreLabel.Name = "ScoreLabel"
        Me.ScoreLabel.Size = New System.Drawing.Size(105, 13)
        Me.ScoreLabel.TabIndex = 10
        Me.ScoreLabel.Text = "Score: # of #: ###%"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(461, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'InsertToolStripMenuItem
        '
        Me.InsertToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SquareRootSymbolToolStripMenuItem, Me.SquaredSymbolToolStripMenuItem, Me.CubedSymbolToolStripMenuItem, Me.PlusMinusSignToolStripMenuItem})
        Me.InsertToolStripMenuItem.Name = "InsertToolStripMenuItem"
        Me.InsertToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.InsertToolStripMenuItem.Text = "Insert"
        '
        'SquareRootSymbolToolStripMenuItem
        '
        Me.SquareRootSymbolToolStripMenuItem.Image = CType(resources.GetObject("SquareRootSymbolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SquareRootSymbolToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.SquareRootSymbolToolStripMenuItem.Name = "SquareRootSymbolToolStripMenuItem"
        Me.SquareRootSymbolToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SquareRootSymbolToolStripMenuItem.Text = "Square root symbol - F2"
        '
        'SquaredSymbolToolStripMenuItem
        '
        Me.SquaredSymbolToolStripMenuItem.Image = CType(resources.GetObject("SquaredSymbolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SquaredSymbolToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.SquaredSymbolToolStripMenuItem.Name = "SquaredSymbolToolStripMenuItem"
        Me.SquaredSymbolToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SquaredSymbolToolStripMenuItem.Text = "Squared symbol - F3"
        '
        'CubedSymbolToolStripMenuItem
        '
        Me.CubedSymbolToolStripMenuItem.Image = CType(resources.GetObject("CubedSymbolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CubedSymbolToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.CubedSymbolToolStripMenuItem.Name = "CubedSymbolToolStripMenuItem"
        Me.CubedSymbolToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CubedSymbolToolStripMenuItem.Text = "Cubed Symbol - F4"
        '
        'PlusMinusSignToolStripMenuItem
        '
        Me.PlusMinusSignToolStripMenuItem.Image = CType(resources.GetObject("PlusMinusSignToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlusMinusSignToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.PlusMinusSignToolStripMenuItem.Name = "PlusMinusSignToolStripMenuItem"
        Me.PlusMinusSignToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PlusMinusSignToolStripMenuItem.Text = "+/- sign - F6"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StudyFlashCardsHelpToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'StudyFlashCardsHelpToolStripMenuItem
        '
        Me.StudyFlashCardsHelpToolStripMenuItem.Image = My.Resources.Resources.Help
        Me.StudyFlashCardsHelpToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.StudyFlashCardsHelpToolStripMenuItem.Name = "StudyFlashCardsHelpToolStripMenuItem"
        Me.StudyFlashCardsHelpToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.StudyFlashCardsHelpToolStripMenuItem.Text = "Discovery FlashCards Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Test
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 304)
        Me.Controls.Add(Me.ScoreLabel)
        Me.Controls.Add(Me.ExactAnsCheckBox)
        Me.Controls.Add(Me.CheckAnsButton)
        Me.Controls.Add(Me.SkipButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BackofCardGroupBox)
        Me.Controls.Add(Me.FrontofCardGroupBox)
        Me.Controls.Add(Me.WrongButton)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.CorrectButton)
        Me.Controls.Add(Me.SwitchCorrectButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Test"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Discovery FlashCards - Test/Study Mode"
        Me.FrontofCardGroupBox.ResumeLayout(False)
        Me.FrontofCardGroupBox.PerformLayout()
        Me.BackofCardGroupBox.ResumeLayout(False)
        Me.BackofCardGroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FrontofCardGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CardFrontTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BackofCardGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CardBackTextbox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AnswerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SkipButton As System.Windows.Forms.Button
    Friend WithEvents CorrectButton As System.Windows.Forms.Button
    Friend WithEvents WrongButton As System.Windows.Forms.Button
    Friend WithEvents CheckAnsButton As System.Windows.Forms.Button
    Friend WithEvents ExactAnsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents SwitchCorrectButton As System.Windows.Forms.Button
    Friend WithEvents ScoreLabel As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents InsertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SquareRootSymbolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SquaredSymbolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CubedSymbolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlusMinusSignToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StudyFlashCardsHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
