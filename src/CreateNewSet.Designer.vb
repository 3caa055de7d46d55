Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateNewSet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateNewSet))
        Me.CreateSetButton = New System.Windows.Forms.Button()
        Me.CancelSetCreateButton = New System.Windows.Forms.Button()
        Me.CardsGroupBox = New System.Windows.Forms.GroupBox()
        Me.SetCardsNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DataStructureGroupBox = New System.Windows.Forms.GroupBox()
        Me.INIRadioButton = New System.Windows.Forms.RadioButton()
        Me.SetNameGroupBox = New System.Windows.Forms.GroupBox()
        Me.SelectPathButton = New System.Windows.Forms.Button()
        Me.SetNameTextBox = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CardsGroupBox.SuspendLayout()
        CType(Me.SetCardsNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataStructureGroupBox.SuspendLayout()
        Me.SetNameGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'CreateSetButton
        '
        Me.CreateSetButton.Location = New System.Drawing.Point(12, 122)
        Me.CreateSetButton.Name = "CreateSetButton"
        Me.CreateSetButton.Size = New System.Drawing.Size(288, 40)
        Me.CreateSetButton.TabIndex = 3
        Me.CreateSetButton.Text = "Create the New Set"
        Me.CreateSetButton.UseVisualStyleBackColor = True
        '
        'CancelSetCreateButton
        '
        Me.CancelSetCreateButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelSetCreateButton.Location = New System.Drawing.Point(223, 77)
        Me.CancelSetCreateButton.Name = "CancelSetCreateButton"
        Me.CancelSetCreateButton.Size = New System.Drawing.Size(77, 39)
        Me.CancelSetCreateButton.TabIndex = 4
        Me.CancelSetCreateButton.Text = "Cancel"
        Me.CancelSetCreateButton.UseVisualStyleBackColor = True
        '
        'CardsGroupBox
        '
        Me.CardsGroupBox.Controls.Add(Me.SetCardsNumericUpDown)
        Me.CardsGroupBox.Location = New System.Drawing.Point(12, 69)
        Me.CardsGroupBox.Name = "CardsGroupBox"
        Me.CardsGroupBox.Size = New System.Drawing.Size(106, 47)
        Me.CardsGroupBox.TabIndex = 1
        Me.CardsGroupBox.TabStop = False
        Me.CardsGroupBox.Text = "# of Cards in Set"
        '
        'SetCardsNumericUpDown
        '
        Me.SetCardsNumericUpDown.Location = New System.Drawing.Point(6, 19)
        Me.SetCardsNumericUpDown.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.SetCardsNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SetCardsNumericUpDown.Name = "SetCardsNumericUpDown"
        Me.SetCardsNumericUpDown.Size = New System.Drawing.Size(89, 20)
        Me.SetCardsNumericUpDown.TabIndex = 0
        Me.SetCardsNumericUpDown.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'DataStructureGroupBox
        '
        Me.DataStructureGroupBox.Controls.Add(Me.INIRadioButton)
        Me.DataStructureGroupBox.Location = New System.Drawing.Point(124, 69)
        Me.DataStructureGroupBox.Name = "DataStructureGroupBox"
        Me.DataStructureGroupBox.Size = New System.Drawing.Size(93, 47)
        Me.DataStructureGroupBox.TabIndex = 2
        Me.DataStructureGroupBox.TabStop = False
        Me.DataStructureGroupBox.Text = "Data Structure:"
        '
        'INIRadioButton
        '
        Me.INIRadioButton.AutoSize = True
        Me.INIRadioButton.Checked = True
        Me.INIRadioButton.Location = New System.Drawing.Point(7, 18)
        Me.INIRadioButton.Name = "INIRadioButton"
        Me.INIRadioButton.Size = New System.Drawing.Size(39, 17)
        Me.INIRadioButton.TabIndex = 0
        Me.INIRadioButton.TabStop = True
        Me.INIRadioButton.Text = "INI"
        Me.INIRadioButton.UseVisualStyleBackColor = True
        '
        'SetNameGroupBox
        '
        Me.SetNameGroupBox.Controls.Add(Me.SelectPathButton)
        Me.SetNameGroupBox.Controls.Add(Me.SetNameTextBox)
        Me.SetNameGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.SetNameGroupBox.Name = "SetNameGroupBox"
        Me.SetNameGroupBox.Size = New System.Drawing.Size(288, 51)
        Me.SetNameGroupBox.TabIndex = 0
        Me.SetNameGroupBox.TabStop = False
        Me.SetNameGroupBox.Text = "Location for the Set of Discovery FlashCards"
        '
        'SelectPathButton
        '
        Me.SelectPathButton.Location = New System.Drawing.Point(257, 19)
        Me.SelectPathButton.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.SelectPathButton.Name = "SelectPathButton"
        Me.SelectPathButton.Size = New System.Drawing.Size(25, 20)
        Me.SelectPathButton.TabIndex = 1
        Me.SelectPathButton.Text = "..."
        Me.SelectPathButton.UseVisualStyleBackColor = True
        '
        'SetNameTextBox
        '
        Me.SetNameTextBox.Location = New System.Drawing.Point(6, 19)
        Me.SetNameTextBox.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.SetNameTextBox.Name = "SetNameTextBox"
        Me.SetNameTextBox.Size = New System.Drawing.Size(251, 20)
        Me.SetNameTextBox.TabIndex = 0
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.AddExtension = False
        Me.SaveFileDialog.Filter = "INI Set(*.bsfci)|*.bsfci"
        Me.SaveFileDialog.SupportMultiDottedExtensions = True
        Me.SaveFileDialog.Title = "Discovery FlashCards - Create New Set Location"
        '
        'CreateNewSet
        '
        Me.AcceptButton = Me.CreateSetButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelSetCreateButton
        Me.ClientSize = New System.Drawing.Size(312, 174)
        Me.Controls.Add(Me.SetNameGroupBox)
        Me.Controls.Add(Me.DataStructureGroupBox)
        Me.Controls.Add(Me.CardsGroupBox)
        Me.Controls.Add(Me.CancelSetCreateButton)
        Me.Controls.Add(Me.CreateSetButton)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CreateNewSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Discovery FlashCards - Create New Set"
        Me.CardsGroupBox.ResumeLayout(False)
        CType(Me.SetCardsNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataStructureGroupBox.ResumeLayout(False)
        Me.DataStructureGroupBox.PerformLayout()
        Me.SetNameGroupBox.ResumeLayout(False)
        Me.SetNameGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CreateSetButton As System.Windows.Forms.Button
    Friend WithEvents CancelSetCreateButton As System.Windows.Forms.Button
    Friend WithEvents CardsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DataStructureGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents INIRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SetCardsNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SetNameGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SelectPathButton As System.Windows.Forms.Button
    Friend WithEvents SetNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
End Class
