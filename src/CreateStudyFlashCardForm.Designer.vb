<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateStudyFlashCardForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateStudyFlashCardForm))
        Me.CardFrontTextBox = New System.Windows.Forms.TextBox()
        Me.CardBackTextbox = New System.Windows.Forms.TextBox()
        Me.CardInfoTextbox = New System.Windows.Forms.TextBox()
        Me.FrontofCardGroupBox = New System.Windows.Forms.GroupBox()
        Me.BackofCardGroupBox = New System.Windows.Forms.GroupBox()
        Me.CreateCardButton = New System.Windows.Forms.Button()
        Me.CancelEditButton = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquareRootSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquaredSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CubedSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlusMinusSignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StudyFlashCardsHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrontofCardGroupBox.SuspendLayout()
        Me.BackofCardGroupBox.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CardFrontTextBox
        '
        Me.CardFrontTextBox.AcceptsReturn = True
        Me.CardFrontTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.CardFrontTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CardFrontTextBox.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardFrontTextBox.Location = New System.Drawing.Point(8, 17)
        Me.CardFrontTextBox.Margin = New System.Windows.Forms.Padding(5)
        Me.CardFrontTextBox.Multiline = True
        Me.CardFrontTextBox.Name = "CardFrontTextBox"
        Me.CardFrontTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CardFrontTextBox.Size = New System.Drawing.Size(203, 100)
        Me.CardFrontTextBox.TabIndex = 0
        Me.CardFrontTextBox.Text = "Enter the text for the front of the flashcard."
        '
        'CardBackTextbox
        '
        Me.CardBackTextbox.AcceptsReturn = True
        Me.CardBackTextbox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.CardBackTextbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CardBackTextbox.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardBackTextbox.Location = New System.Drawing.Point(8, 21)
        Me.CardBackTextbox.Margin = New System.Windows.Forms.Padding(5)
        Me.CardBackTextbox.Multiline = True
        Me.CardBackTextbox.Name = "CardBackTextbox"
        Me.CardBackTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CardBackTextbox.Size = New System.Drawing.Size(203, 100)
        Me.CardBackTextbox.TabIndex = 1
        Me.CardBackTextbox.Text = "Enter the text for the back of the flashcard."
        '
        'CardInfoTextbox
        '
        Me.CardInfoTextbox.AcceptsReturn = True
        Me.CardInfoTextbox.BackColor = System.Drawing.SystemColors.Info
        Me.CardInfoTextbox.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardInfoTextbox.Location = New System.Drawing.Point(237, 27)
        Me.CardInfoTextbox.Multiline = True
        Me.CardInfoTextbox.Name = "CardInfoTextbox"
        Me.CardInfoTextbox.Size = New System.Drawing.Size(243, 235)
        Me.CardInfoTextbox.TabIndex = 2
        Me.CardInfoTextbox.Text = "Add any additional information here. It will be shown when editing this flashcard." & _
            ""
        '
        'FrontofCardGroupBox
        '
        Me.FrontofCardGroupBox.Controls.Add(Me.CardFrontTextBox)
        Me.FrontofCardGroupBox.Location = New System.Drawing.Point(12, 38)
        Me.FrontofCardGroupBox.Name = "FrontofCardGroupBox"
        Me.FrontofCardGroupBox.Size = New System.Drawing.Size(219, 125)
        Me.FrontofCardGroupBox.TabIndex = 0
        Me.FrontofCardGroupBox.TabStop = False
        Me.FrontofCardGroupBox.Text = "Front of Card"
        '
        'BackofCardGroupBox
        '
        Me.BackofCardGroupBox.Controls.Add(Me.CardBackTextbox)
        Me.BackofCardGroupBox.Location = New System.Drawing.Point(12, 169)
        Me.BackofCardGroupBox.Name = "BackofCardGroupBox"
        Me.BackofCardGroupBox.Size = New System.Drawing.Size(219, 125)
        Me.BackofCardGroupBox.TabIndex = 1
        Me.BackofCardGroupBox.TabStop = False
        Me.BackofCardGroupBox.Text = "Back of Card"
        '
        'CreateCardButton
        '
        Me.CreateCardButton.Location = New System.Drawing.Point(316, 266)
        Me.CreateCardButton.Name = "CreateCardButton"
        Me.CreateCardButton.Size = New System.Drawing.Size(164, 35)
        Me.CreateCardButton.TabIndex = 3
        Me.CreateCardButton.Text = "Create the Study FlashCard"
        Me.CreateCardButton.UseVisualStyleBackColor = True
        '
        'CancelEditButton
        '
        Me.CancelEditButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelEditButton.Location = New System.Drawing.Point(242, 266)
        Me.CancelEditButton.Name = "CancelEditButton"
        Me.CancelEditButton.Size = New System.Drawing.Size(68, 35)
        Me.CancelEditButton.TabIndex = 4
        Me.CancelEditButton.Text = "Cancel"
        Me.CancelEditButton.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(492, 24)
        Me.MenuStrip1.TabIndex = 5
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
        Me.StudyFlashCardsHelpToolStripMenuItem.Image = Global.TelriNia.DiscoveryFlashCards.My.Resources.Resources.Help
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
        'CreateStudyFlashCardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CancelEditButton
        Me.ClientSize = New System.Drawing.Size(492, 306)
        Me.Controls.Add(Me.CancelEditButton)
        Me.Controls.Add(Me.CreateCardButton)
        Me.Controls.Add(Me.BackofCardGroupBox)
        Me.Controls.Add(Me.FrontofCardGroupBox)
        Me.Controls.Add(Me.CardInfoTextbox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CreateStudyFlashCardForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Discovery FlashCards - Create a New Study FlashCard"
        Me.FrontofCardGroupBox.ResumeLayout(False)
        Me.FrontofCardGroupBox.PerformLayout()
        Me.BackofCardGroupBox.ResumeLayout(False)
        Me.BackofCardGroupBox.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CardFrontTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CardBackTextbox As System.Windows.Forms.TextBox
    Friend WithEvents CardInfoTextbox As System.Windows.Forms.TextBox
    Friend WithEvents FrontofCardGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BackofCardGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CreateCardButton As System.Windows.Forms.Button
    Friend WithEvents CancelEditButton As System.Windows.Forms.Button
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
