<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewStudyFlashCards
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ViewStudyFlashCards))
        Me.EditGroupBox = New System.Windows.Forms.GroupBox
        Me.EditButton = New System.Windows.Forms.Button
        Me.EditLabel = New System.Windows.Forms.Label
        Me.EditTextBox = New System.Windows.Forms.TextBox
        Me.DeleteGroupBox = New System.Windows.Forms.GroupBox
        Me.DeleteAllButton = New System.Windows.Forms.Button
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.DeleteTextBox = New System.Windows.Forms.TextBox
        Me.DeleteLabel = New System.Windows.Forms.Label
        Me.TestGroupBox = New System.Windows.Forms.GroupBox
        Me.TestButton = New System.Windows.Forms.Button
        Me.RestoreLabel = New System.Windows.Forms.Label
        Me.CreateNewGroupBox = New System.Windows.Forms.GroupBox
        Me.CreateLabel = New System.Windows.Forms.Label
        Me.CreateButton = New System.Windows.Forms.Button
        Me.StudyFlashCardsDataGridView = New System.Windows.Forms.DataGridView
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestStudyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeStudyFlashCardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateNewSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModifySetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreatecsvFileFromSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SquareRootSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SquaredSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CubedSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlusMinusSignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewCharsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckSpellingOfTheSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StudyFlashCardsHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TutorialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.TheStatusStrip = New System.Windows.Forms.StatusStrip
        Me.StatusToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.StudyFlashCardsLabel = New System.Windows.Forms.Label
        Me.EditGroupBox.SuspendLayout()
        Me.DeleteGroupBox.SuspendLayout()
        Me.TestGroupBox.SuspendLayout()
        Me.CreateNewGroupBox.SuspendLayout()
        CType(Me.StudyFlashCardsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.TheStatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'EditGroupBox
        '
        Me.EditGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditGroupBox.Controls.Add(Me.EditButton)
        Me.EditGroupBox.Controls.Add(Me.EditLabel)
        Me.EditGroupBox.Controls.Add(Me.EditTextBox)
        Me.EditGroupBox.Location = New System.Drawing.Point(12, 419)
        Me.EditGroupBox.Name = "EditGroupBox"
        Me.EditGroupBox.Size = New System.Drawing.Size(200, 100)
        Me.EditGroupBox.TabIndex = 1
        Me.EditGroupBox.TabStop = False
        Me.EditGroupBox.Text = "Edit a Study FlashCard"
        '
        'EditButton
        '
        Me.EditButton.Location = New System.Drawing.Point(119, 57)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(75, 23)
        Me.EditButton.TabIndex = 2
        Me.EditButton.Text = "Edit"
        Me.EditButton.UseVisualStyleBackColor = True
        '
        'EditLabel
        '
        Me.EditLabel.AutoSize = True
        Me.EditLabel.Location = New System.Drawing.Point(6, 16)
        Me.EditLabel.Name = "EditLabel"
        Me.EditLabel.Size = New System.Drawing.Size(180, 26)
        Me.EditLabel.TabIndex = 0
        Me.EditLabel.Text = "Enter the card # that you wish to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "edit and then click on the edit button"
        Me.EditLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EditTextBox
        '
        Me.EditTextBox.Location = New System.Drawing.Point(6, 60)
        Me.EditTextBox.MaxLength = 3
        Me.EditTextBox.Name = "EditTextBox"
        Me.EditTextBox.Size = New System.Drawing.Size(56, 20)
        Me.EditTextBox.TabIndex = 1
        '
        'DeleteGroupBox
        '
        Me.DeleteGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeleteGroupBox.Controls.Add(Me.DeleteAllButton)
        Me.DeleteGroupBox.Controls.Add(Me.DeleteButton)
        Me.DeleteGroupBox.Controls.Add(Me.DeleteTextBox)
        Me.DeleteGroupBox.Controls.Add(Me.DeleteLabel)
        Me.DeleteGroupBox.Location = New System.Drawing.Point(218, 419)
        Me.DeleteGroupBox.Name = "DeleteGroupBox"
        Me.DeleteGroupBox.Size = New System.Drawing.Size(200, 107)
        Me.DeleteGroupBox.TabIndex = 2
        Me.DeleteGroupBox.TabStop = False
        Me.DeleteGroupBox.Text = "Delete a Study FlashCard"
        '
        'DeleteAllButton
        '
        Me.DeleteAllButton.Location = New System.Drawing.Point(7, 75)
        Me.DeleteAllButton.Name = "DeleteAllButton"
        Me.DeleteAllButton.Size = New System.Drawing.Size(187, 26)
        Me.DeleteAllButton.TabIndex = 3
        Me.DeleteAllButton.Text = "Delete All"
        Me.DeleteAllButton.UseVisualStyleBackColor = True
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(119, 48)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(75, 23)
        Me.DeleteButton.TabIndex = 2
        Me.DeleteButton.Text = "Delete"
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'DeleteTextBox
        '
        Me.DeleteTextBox.Location = New System.Drawing.Point(6, 48)
        Me.DeleteTextBox.MaxLength = 3
        Me.DeleteTextBox.Name = "DeleteTextBox"
        Me.DeleteTextBox.Size = New System.Drawing.Size(56, 20)
        Me.DeleteTextBox.TabIndex = 1
        '
        'DeleteLabel
        '
        Me.DeleteLabel.AutoSize = True
        Me.DeleteLabel.Location = New System.Drawing.Point(1, 16)
        Me.DeleteLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.DeleteLabel.Name = "DeleteLabel"
        Me.DeleteLabel.Size = New System.Drawing.Size(193, 26)
        Me.DeleteLabel.TabIndex = 0
        Me.DeleteLabel.Text = "Enter the card # that you wish to delete" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " and then click on the dele" & _
            "te button"
        Me.DeleteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TestGroupBox
        '
        Me.TestGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TestGroupBox.Controls.Add(Me.TestButton)
        Me.TestGroupBox.Controls.Add(Me.RestoreLabel)
        Me.TestGroupBox.Location = New System.Drawing.Point(617, 419)
        Me.TestGroupBox.Name = "TestGroupBox"
        Me.TestGroupBox.Size = New System.Drawing.Size(163, 100)
        Me.TestGroupBox.TabIndex = 4
        Me.TestGroupBox.TabStop = False
        Me.TestGroupBox.Text = "Test/Study with Set"
        '
        'TestButton
        '
        Me.TestButton.Location = New System.Drawing.Point(9, 50)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(148, 44)
        Me.TestButton.TabIndex = 1
        Me.TestButton.Text = "Test/Study"
        Me.TestButton.UseVisualStyleBackColor = True
        '
        'RestoreLabel
        '
        Me.RestoreLabel.AutoSize = True
        Me.RestoreLabel.Location = New System.Drawing.Point(6, 20)
        Me.RestoreLabel.Name = "RestoreLabel"
        Me.RestoreLabel.Size = New System.Drawing.Size(151, 26)
        Me.RestoreLabel.TabIndex = 0
        Me.RestoreLabel.Text = "To begin Studying click on the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Test/Study button below"
        Me.RestoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreateNewGroupBox
        '
        Me.CreateNewGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CreateNewGroupBox.Controls.Add(Me.CreateLabel)
        Me.CreateNewGroupBox.Controls.Add(Me.CreateButton)
        Me.CreateNewGroupBox.Location = New System.Drawing.Point(425, 419)
        Me.CreateNewGroupBox.Name = "CreateNewGroupBox"
        Me.CreateNewGroupBox.Size = New System.Drawing.Size(186, 100)
        Me.CreateNewGroupBox.TabIndex = 3
        Me.CreateNewGroupBox.TabStop = False
        Me.CreateNewGroupBox.Text = "Create a new Study FlashCard"
        '
        'CreateLabel
        '
        Me.CreateLabel.AutoSize = True
        Me.CreateLabel.Location = New System.Drawing.Point(7, 20)
        Me.CreateLabel.Name = "CreateLabel"
        Me.CreateLabel.Size = New System.Drawing.Size(168, 39)
        Me.CreateLabel.TabIndex = 0
        Me.CreateLabel.Text = "To create a new Study FlashCard," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "simply click on the create button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "below." & _
            ""
        Me.CreateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreateButton
        '
        Me.CreateButton.Location = New System.Drawing.Point(7, 62)
        Me.CreateButton.Name = "CreateButton"
        Me.CreateButton.Size = New System.Drawing.Size(173, 32)
        Me.CreateButton.TabIndex = 1
        Me.CreateButton.Text = "Create"
        Me.CreateButton.UseVisualStyleBackColor = True
        '
        'StudyFlashCardsDataGridView
        '
        Me.StudyFlashCardsDataGridView.AllowUserToAddRows = False
        Me.StudyFlashCardsDataGridView.AllowUserToDeleteRows = False
        Me.StudyFlashCardsDataGridView.AllowUserToOrderColumns = True
        Me.StudyFlashCardsDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StudyFlashCardsDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.StudyFlashCardsDataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.StudyFlashCardsDataGridView.BackgroundColor = System.Drawing.Color.MintCream
        Me.StudyFlashCardsDataGridView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StudyFlashCardsDataGridView.DefaultCellStyle = DataGridViewCellStyle11
        Me.StudyFlashCardsDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.StudyFlashCardsDataGridView.Location = New System.Drawing.Point(0, 47)
        Me.StudyFlashCardsDataGridView.MultiSelect = False
        Me.StudyFlashCardsDataGridView.Name = "StudyFlashCardsDataGridView"
        Me.StudyFlashCardsDataGridView.RowHeadersWidth = 35
        Me.StudyFlashCardsDataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.StudyFlashCardsDataGridView.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StudyFlashCardsDataGridView.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.OrangeRed
        Me.StudyFlashCardsDataGridView.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StudyFlashCardsDataGridView.RowTemplate.Height = 16
        Me.StudyFlashCardsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.StudyFlashCardsDataGridView.Size = New System.Drawing.Size(792, 366)
        Me.StudyFlashCardsDataGridView.TabIndex = 0
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.InsertToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.DeleteAllToolStripMenuItem, Me.CreateNewToolStripMenuItem, Me.TestStudyToolStripMenuItem, Me.ChangeStudyFlashCardsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.DeleteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'DeleteAllToolStripMenuItem
        '
        Me.DeleteAllToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.DeleteAllToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.DeleteAllToolStripMenuItem.Name = "DeleteAllToolStripMenuItem"
        Me.DeleteAllToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.DeleteAllToolStripMenuItem.Text = "Delete All"
        '
        'CreateNewToolStripMenuItem
        '
        Me.CreateNewToolStripMenuItem.Image = My.Resources.Resources.Annotation_New
        Me.CreateNewToolStripMenuItem.Name = "CreateNewToolStripMenuItem"
        Me.CreateNewToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CreateNewToolStripMenuItem.Text = "Create New"
        '
        'TestStudyToolStripMenuItem
        '
        Me.TestStudyToolStripMenuItem.Name = "TestStudyToolStripMenuItem"
        Me.TestStudyToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.TestStudyToolStripMenuItem.Text = "Test/Study"
        '
        'ChangeStudyFlashCardsToolStripMenuItem
        '
        Me.ChangeStudyFlashCardsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadSetToolStripMenuItem, Me.CreateNewSetToolStripMenuItem, Me.ModifySetToolStripMenuItem, Me.PrintSetToolStripMenuItem, Me.CreatecsvFileFromSetToolStripMenuItem})
        Me.ChangeStudyFlashCardsToolStripMenuItem.Name = "ChangeStudyFlashCardsToolStripMenuItem"
        Me.ChangeStudyFlashCardsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ChangeStudyFlashCardsToolStripMenuItem.Text = "Discovery FlashCards Set"
        '
        'LoadSetToolStripMenuItem
        '
        Me.LoadSetToolStripMenuItem.Image = My.Resources.Resources.VSFolder_open
        Me.LoadSetToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.LoadSetToolStripMenuItem.Name = "LoadSetToolStripMenuItem"
        Me.LoadSetToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.LoadSetToolStripMenuItem.Text = "Load Set"
        '
        'CreateNewSetToolStripMenuItem
        '
        Me.CreateNewSetToolStripMenuItem.Image = My.Resources.Resources.newfolder
        Me.CreateNewSetToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.CreateNewSetToolStripMenuItem.Name = "CreateNewSetToolStripMenuItem"
        Me.CreateNewSetToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.CreateNewSetToolStripMenuItem.Text = "Create New Set"
        '
        'ModifySetToolStripMenuItem
        '
        Me.ModifySetToolStripMenuItem.Image = My.Resources.Resources.copy
        Me.ModifySetToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ModifySetToolStripMenuItem.Name = "ModifySetToolStripMenuItem"
        Me.ModifySetToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ModifySetToolStripMenuItem.Text = "Modify Current Set"
        '
        'PrintSetToolStripMenuItem
        '
        Me.PrintSetToolStripMenuItem.Image = My.Resources.Resources.printer
        Me.PrintSetToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.PrintSetToolStripMenuItem.Name = "PrintSetToolStripMenuItem"
        Me.PrintSetToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.PrintSetToolStripMenuItem.Text = "Print Current Set"
        '
        'CreatecsvFileFromSetToolStripMenuItem
        '
        Me.CreatecsvFileFromSetToolStripMenuItem.Name = "CreatecsvFileFromSetToolStripMenuItem"
        Me.CreatecsvFileFromSetToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.CreatecsvFileFromSetToolStripMenuItem.Text = "Create .csv file from set"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'InsertToolStripMenuItem
        '
        Me.InsertToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SquareRootSymbolToolStripMenuItem, Me.SquaredSymbolToolStripMenuItem, Me.CubedSymbolToolStripMenuItem, Me.PlusMinusSignToolStripMenuItem, Me.ViewCharsToolStripMenuItem})
        Me.InsertToolStripMenuItem.Name = "InsertToolStripMenuItem"
        Me.InsertToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.InsertToolStripMenuItem.Text = "Insert"
        '
        'SquareRootSymbolToolStripMenuItem
        '
        Me.SquareRootSymbolToolStripMenuItem.Image = CType(resources.GetObject("SquareRootSymbolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SquareRootSymbolToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.SquareRootSymbolToolStripMenuItem.Name = "SquareRootSymbolToolStripMenuItem"
        Me.SquareRootSymbolToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.SquareRootSymbolToolStripMenuItem.Text = "Square root symbol - F2"
        '
        'SquaredSymbolToolStripMenuItem
        '
        Me.SquaredSymbolToolStripMenuItem.Image = CType(resources.GetObject("SquaredSymbolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SquaredSymbolToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.SquaredSymbolToolStripMenuItem.Name = "SquaredSymbolToolStripMenuItem"
        Me.SquaredSymbolToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.SquaredSymbolToolStripMenuItem.Text = "Squared symbol - F3"
        '
        'CubedSymbolToolStripMenuItem
        '
        Me.CubedSymbolToolStripMenuItem.Image = CType(resources.GetObject("CubedSymbolToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CubedSymbolToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.CubedSymbolToolStripMenuItem.Name = "CubedSymbolToolStripMenuItem"
        Me.CubedSymbolToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.CubedSymbolToolStripMenuItem.Text = "Cubed Symbol - F4"
        '
        'PlusMinusSignToolStripMenuItem
        '
        Me.PlusMinusSignToolStripMenuItem.Image = CType(resources.GetObject("PlusMinusSignToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlusMinusSignToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.PlusMinusSignToolStripMenuItem.Name = "PlusMinusSignToolStripMenuItem"
        Me.PlusMinusSignToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.PlusMinusSignToolStripMenuItem.Text = "+/- sign - F6"
        '
        'ViewCharsToolStripMenuItem
        '
        Me.ViewCharsToolStripMenuItem.Enabled = False
        Me.ViewCharsToolStripMenuItem.Name = "ViewCharsToolStripMenuItem"
        Me.ViewCharsToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.ViewCharsToolStripMenuItem.Text = "View Spanish Keyboard Shortcuts"
        Me.ViewCharsToolStripMenuItem.Visible = False
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.CheckSpellingOfTheSetToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'CheckSpellingOfTheSetToolStripMenuItem
        '
        Me.CheckSpellingOfTheSetToolStripMenuItem.Image = My.Resources.Resources.SpellCheck
        Me.CheckSpellingOfTheSetToolStripMenuItem.Name = "CheckSpellingOfTheSetToolStripMenuItem"
        Me.CheckSpellingOfTheSetToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CheckSpellingOfTheSetToolStripMenuItem.Text = "Check Spelling of the Set - F7"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StudyFlashCardsHelpToolStripMenuItem, Me.TutorialsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'StudyFlashCardsHelpToolStripMenuItem
        '
        Me.StudyFlashCardsHelpToolStripMenuItem.Image = My.Resources.Resources.Help
        Me.StudyFlashCardsHelpToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.StudyFlashCardsHelpToolStripMenuItem.Name = "StudyFlashCardsHelpToolStripMenuItem"
        Me.StudyFlashCardsHelpToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.StudyFlashCardsHelpToolStripMenuItem.Text = "Discovery FlashCards Help"
        '
        'TutorialsToolStripMenuItem
        '
        Me.TutorialsToolStripMenuItem.Name = "TutorialsToolStripMenuItem"
        Me.TutorialsToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.TutorialsToolStripMenuItem.Text = "Tutorials"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "csv"
        Me.SaveFileDialog.Filter = ".csv files|*.csv|All files|*.*"
        '
        'TheStatusStrip
        '
        Me.TheStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusToolStripStatusLabel})
        Me.TheStatusStrip.Location = New System.Drawing.Point(0, 525)
        Me.TheStatusStrip.Name = "TheStatusStrip"
        Me.TheStatusStrip.Size = New System.Drawing.Size(792, 22)
        Me.TheStatusStrip.TabIndex = 6
        '
        'StatusToolStripStatusLabel
        '
        Me.StatusToolStripStatusLabel.Name = "StatusToolStripStatusLabel"
        Me.StatusToolStripStatusLabel.Size = New System.Drawing.Size(38, 17)
        Me.StatusToolStripStatusLabel.Text = "Ready"
        '
        'StudyFlashCardsLabel
        '
        Me.StudyFlashCardsLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StudyFlashCardsLabel.BackColor = System.Drawing.Color.Firebrick
        Me.StudyFlashCardsLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StudyFlashCardsLabel.Location = New System.Drawing.Point(0, 24)
        Me.StudyFlashCardsLabel.Name = "StudyFlashCardsLabel"
        Me.StudyFlashCardsLabel.Size = New System.Drawing.Size(792, 23)
        Me.StudyFlashCardsLabel.TabIndex = 7
        Me.StudyFlashCardsLabel.Text = "Discovery FlashCards"
        Me.StudyFlashCardsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ViewStudyFlashCards
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(792, 547)
        Me.Controls.Add(Me.StudyFlashCardsLabel)
        Me.Controls.Add(Me.TheStatusStrip)
        Me.Controls.Add(Me.StudyFlashCardsDataGridView)
        Me.Controls.Add(Me.CreateNewGroupBox)
        Me.Controls.Add(Me.TestGroupBox)
        Me.Controls.Add(Me.DeleteGroupBox)
        Me.Controls.Add(Me.EditGroupBox)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "ViewStudyFlashCards"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Discovery FlashCards - Main"
        Me.EditGroupBox.ResumeLayout(False)
        Me.EditGroupBox.PerformLayout()
        Me.DeleteGroupBox.ResumeLayout(False)
        Me.DeleteGroupBox.PerformLayout()
        Me.TestGroupBox.ResumeLayout(False)
        Me.TestGroupBox.PerformLayout()
        Me.CreateNewGroupBox.ResumeLayout(False)
        Me.CreateNewGroupBox.PerformLayout()
        CType(Me.StudyFlashCardsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.TheStatusStrip.ResumeLayout(False)
        Me.TheStatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
