<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckSpell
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
        Me.CheckSpellingButton = New System.Windows.Forms.Button()
        Me.CancelExitButton = New System.Windows.Forms.Button()
        Me.CheckSpellingOfGroupBox = New System.Windows.Forms.GroupBox()
        Me.OnlyInUseCardsCheckBox = New System.Windows.Forms.CheckBox()
        Me.AddInfoOfCardCheckBox = New System.Windows.Forms.CheckBox()
        Me.BackOfCardCheckBox = New System.Windows.Forms.CheckBox()
        Me.FrontOfCardCheckBox = New System.Windows.Forms.CheckBox()
        Me.DoNotShowAgainCheckBox = New System.Windows.Forms.CheckBox()
        Me.SpellingBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.CheckSpellingOfGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckSpellingButton
        '
        Me.CheckSpellingButton.Location = New System.Drawing.Point(12, 160)
        Me.CheckSpellingButton.Name = "CheckSpellingButton"
        Me.CheckSpellingButton.Size = New System.Drawing.Size(162, 33)
        Me.CheckSpellingButton.TabIndex = 0
        Me.CheckSpellingButton.Text = "Check the Spelling"
        Me.CheckSpellingButton.UseVisualStyleBackColor = True
        '
        'CancelExitButton
        '
        Me.CancelExitButton.Location = New System.Drawing.Point(180, 160)
        Me.CancelExitButton.Name = "CancelExitButton"
        Me.CancelExitButton.Size = New System.Drawing.Size(94, 33)
        Me.CancelExitButton.TabIndex = 1
        Me.CancelExitButton.Text = "Cancel"
        Me.CancelExitButton.UseVisualStyleBackColor = True
        '
        'CheckSpellingOfGroupBox
        '
        Me.CheckSpellingOfGroupBox.Controls.Add(Me.OnlyInUseCardsCheckBox)
        Me.CheckSpellingOfGroupBox.Controls.Add(Me.AddInfoOfCardCheckBox)
        Me.CheckSpellingOfGroupBox.Controls.Add(Me.BackOfCardCheckBox)
        Me.CheckSpellingOfGroupBox.Controls.Add(Me.FrontOfCardCheckBox)
        Me.CheckSpellingOfGroupBox.Location = New System.Drawing.Point(13, 13)
        Me.CheckSpellingOfGroupBox.Name = "CheckSpellingOfGroupBox"
        Me.CheckSpellingOfGroupBox.Size = New System.Drawing.Size(259, 118)
        Me.CheckSpellingOfGroupBox.TabIndex = 2
        Me.CheckSpellingOfGroupBox.TabStop = False
        Me.CheckSpellingOfGroupBox.Text = "Check the Spelling of:"
        '
        'OnlyInUseCardsCheckBox
        '
        Me.OnlyInUseCardsCheckBox.AutoSize = True
        Me.OnlyInUseCardsCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.OnlyInUseCardsCheckBox.Name = "OnlyInUseCardsCheckBox"
        Me.OnlyInUseCardsCheckBox.Size = New System.Drawing.Size(108, 17)
        Me.OnlyInUseCardsCheckBox.TabIndex = 3
        Me.OnlyInUseCardsCheckBox.Text = "Only active cards"
        Me.OnlyInUseCardsCheckBox.UseVisualStyleBackColor = True
        '
        'AddInfoOfCardCheckBox
        '
        Me.AddInfoOfCardCheckBox.AutoSize = True
        Me.AddInfoOfCardCheckBox.Checked = True
        Me.AddInfoOfCardCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AddInfoOfCardCheckBox.Location = New System.Drawing.Point(6, 88)
        Me.AddInfoOfCardCheckBox.Name = "AddInfoOfCardCheckBox"
        Me.AddInfoOfCardCheckBox.Size = New System.Drawing.Size(152, 17)
        Me.AddInfoOfCardCheckBox.TabIndex = 2
        Me.AddInfoOfCardCheckBox.Text = "Additional Info of the cards"
        Me.AddInfoOfCardCheckBox.UseVisualStyleBackColor = True
        '
        'BackOfCardCheckBox
        '
        Me.BackOfCardCheckBox.AutoSize = True
        Me.BackOfCardCheckBox.Checked = True
        Me.BackOfCardCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BackOfCardCheckBox.Location = New System.Drawing.Point(6, 65)
        Me.BackOfCardCheckBox.Name = "BackOfCardCheckBox"
        Me.BackOfCardCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.BackOfCardCheckBox.TabIndex = 1
        Me.BackOfCardCheckBox.Text = "Back of the cards"
        Me.BackOfCardCheckBox.UseVisualStyleBackColor = True
        '
        'FrontOfCardCheckBox
        '
        Me.FrontOfCardCheckBox.AutoSize = True
        Me.FrontOfCardCheckBox.Checked = True
        Me.FrontOfCardCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FrontOfCardCheckBox.Location = New System.Drawing.Point(6, 42)
        Me.FrontOfCardCheckBox.Name = "FrontOfCardCheckBox"
        Me.FrontOfCardCheckBox.Size = New System.Drawing.Size(109, 17)
        Me.FrontOfCardCheckBox.TabIndex = 0
        Me.FrontOfCardCheckBox.Text = "Front of the cards"
        Me.FrontOfCardCheckBox.UseVisualStyleBackColor = True
        '
        'DoNotShowAgainCheckBox
        '
        Me.DoNotShowAgainCheckBox.AutoSize = True
        Me.DoNotShowAgainCheckBox.Location = New System.Drawing.Point(12, 137)
        Me.DoNotShowAgainCheckBox.Name = "DoNotShowAgainCheckBox"
        Me.DoNotShowAgainCheckBox.Size = New System.Drawing.Size(260, 17)
        Me.DoNotShowAgainCheckBox.TabIndex = 3
        Me.DoNotShowAgainCheckBox.Text = "Hide this prompt in the future (only affects this set)"
        Me.DoNotShowAgainCheckBox.UseVisualStyleBackColor = True
        '
        'SpellingBackgroundWorker
        '
        Me.SpellingBackgroundWorker.WorkerSupportsCancellation = True
        '
        'CheckSpell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(286, 205)
        Me.Controls.Add(Me.DoNotShowAgainCheckBox)
        Me.Controls.Add(Me.CheckSpellingOfGroupBox)
        Me.Controls.Add(Me.CancelExitButton)
        Me.Controls.Add(Me.CheckSpellingButton)
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CheckSpell"
        Me.Text = "Discovery FlashCards - Check Spelling"
        Me.CheckSpellingOfGroupBox.ResumeLayout(false)
        Me.CheckSpellingOfGroupBox.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents CheckSpellingButton As System.Windows.Forms.Button
    Friend WithEvents CancelExitButton As System.Windows.Forms.Button
    Friend WithEvents CheckSpellingOfGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AddInfoOfCardCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BackOfCardCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FrontOfCardCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DoNotShowAgainCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OnlyInUseCardsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SpellingBackgroundWorker As System.ComponentModel.BackgroundWorker
End Class
