Imports TelriNia.DiscoveryFlashCards
Namespace Global.TelriNia.StudyFlashCards
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BSFC_Settings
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
        Me.SpellCheckGroupBox = New System.Windows.Forms.GroupBox
        Me.SCDoNotShowAgainCheckBox = New System.Windows.Forms.CheckBox
        Me.CheckSpellingOfGroupBox = New System.Windows.Forms.GroupBox
        Me.SCOnlyInUseCardsCheckBox = New System.Windows.Forms.CheckBox
        Me.SCAddInfoOfCardCheckBox = New System.Windows.Forms.CheckBox
        Me.SCBackOfCardCheckBox = New System.Windows.Forms.CheckBox
        Me.SCFrontOfCardCheckBox = New System.Windows.Forms.CheckBox
        Me.AllUsersNoSettingsLabel = New System.Windows.Forms.Label
        Me.SaveAndExitButton = New System.Windows.Forms.Button
        Me.CancelExitButton = New System.Windows.Forms.Button
        Me.ReloadButton = New System.Windows.Forms.Button
        Me.SettingsTabControl = New System.Windows.Forms.TabControl
        Me.SetSpecificTabPage = New System.Windows.Forms.TabPage
        Me.UserSpecificTabPage = New System.Windows.Forms.TabPage
        Me.SplashScreenGroupBox = New System.Windows.Forms.GroupBox
        Me.SplashScreenCheckBox = New System.Windows.Forms.CheckBox
        Me.FileAssociationsGroupBox = New System.Windows.Forms.GroupBox
        Me.BsfciFileAssociationCheckBox = New System.Windows.Forms.CheckBox
        Me.AllUsersTabPage = New System.Windows.Forms.TabPage
        Me.CheckForUpdatesGroupBox = New System.Windows.Forms.GroupBox
        Me.CheckUpdatesStartUpCheckBox = New System.Windows.Forms.CheckBox
        Me.SpellCheckGroupBox.SuspendLayout()
        Me.CheckSpellingOfGroupBox.SuspendLayout()
        Me.SettingsTabControl.SuspendLayout()
        Me.SetSpecificTabPage.SuspendLayout()
        Me.UserSpecificTabPage.SuspendLayout()
        Me.SplashScreenGroupBox.SuspendLayout()
        Me.FileAssociationsGroupBox.SuspendLayout()
        Me.AllUsersTabPage.SuspendLayout()
        Me.CheckForUpdatesGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'SpellCheckGroupBox
        '
        Me.SpellCheckGroupBox.Controls.Add(Me.SCDoNotShowAgainCheckBox)
        Me.SpellCheckGroupBox.Controls.Add(Me.CheckSpellingOfGroupBox)
        Me.SpellCheckGroupBox.Location = New System.Drawing.Point(13, 9)
        Me.SpellCheckGroupBox.Name = "SpellCheckGroupBox"
        Me.SpellCheckGroupBox.Size = New System.Drawing.Size(175, 168)
        Me.SpellCheckGroupBox.TabIndex = 0
        Me.SpellCheckGroupBox.TabStop = False
        Me.SpellCheckGroupBox.Text = "Spelling Check:"
        '
        'SCDoNotShowAgainCheckBox
        '
        Me.SCDoNotShowAgainCheckBox.AutoSize = True
        Me.SCDoNotShowAgainCheckBox.Location = New System.Drawing.Point(6, 145)
        Me.SCDoNotShowAgainCheckBox.Name = "SCDoNotShowAgainCheckBox"
        Me.SCDoNotShowAgainCheckBox.Size = New System.Drawing.Size(158, 17)
        Me.SCDoNotShowAgainCheckBox.TabIndex = 5
        Me.SCDoNotShowAgainCheckBox.Text = "Hide Spelling Check Prompt"
        Me.SCDoNotShowAgainCheckBox.UseVisualStyleBackColor = True
        '
        'CheckSpellingOfGroupBox
        '
        Me.CheckSpellingOfGroupBox.Controls.Add(Me.SCOnlyInUseCardsCheckBox)
        Me.CheckSpellingOfGroupBox.Controls.Add(Me.SCAddInfoOfCardCheckBox)
        Me.CheckSpellingOfGroupBox.Controls.Add(Me.SCBackOfCardCheckBox)
        Me.CheckSpellingOfGroupBox.Controls.Add(Me.SCFrontOfCardCheckBox)
        Me.CheckSpellingOfGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.CheckSpellingOfGroupBox.Name = "CheckSpellingOfGroupBox"
        Me.CheckSpellingOfGroupBox.Size = New System.Drawing.Size(163, 118)
        Me.CheckSpellingOfGroupBox.TabIndex = 4
        Me.CheckSpellingOfGroupBox.TabStop = False
        Me.CheckSpellingOfGroupBox.Text = "Check the Spelling of:"
        '
        'SCOnlyInUseCardsCheckBox
        '
        Me.SCOnlyInUseCardsCheckBox.AutoSize = True
        Me.SCOnlyInUseCardsCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.SCOnlyInUseCardsCheckBox.Name = "SCOnlyInUseCardsCheckBox"
        Me.SCOnlyInUseCardsCheckBox.Size = New System.Drawing.Size(108, 17)
        Me.SCOnlyInUseCardsCheckBox.TabIndex = 3
        Me.SCOnlyInUseCardsCheckBox.Text = "Only active cards"
        Me.SCOnlyInUseCardsCheckBox.UseVisualStyleBackColor = True
        '
        'SCAddInfoOfCardCheckBox
        '
        Me.SCAddInfoOfCardCheckBox.AutoSize = True
        Me.SCAddInfoOfCardCheckBox.Checked = True
        Me.SCAddInfoOfCardCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SCAddInfoOfCardCheckBox.Location = New System.Drawing.Point(6, 88)
        Me.SCAddInfoOfCardCheckBox.Name = "SCAddInfoOfCardCheckBox"
        Me.SCAddInfoOfCardCheckBox.Size = New System.Drawing.Size(152, 17)
        Me.SCAddInfoOfCardCheckBox.TabIndex = 2
        Me.SCAddInfoOfCardCheckBox.Text = "Additional Info of the cards"
        Me.SCAddInfoOfCardCheckBox.UseVisualStyleBackColor = True
        '
        'SCBackOfCardCheckBox
        '
        Me.SCBackOfCardCheckBox.AutoSize = True
        Me.SCBackOfCardCheckBox.Checked = True
        Me.SCBackOfCardCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SCBackOfCardCheckBox.Location = New System.Drawing.Point(6, 65)
        Me.SCBackOfCardCheckBox.Name = "SCBackOfCardCheckBox"
        Me.SCBackOfCardCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.SCBackOfCardCheckBox.TabIndex = 1
        Me.SCBackOfCardCheckBox.Text = "Back of the cards"
        Me.SCBackOfCardCheckBox.UseVisualStyleBackColor = True
        '
        'SCFrontOfCardCheckBox
        '
        Me.SCFrontOfCardCheckBox.AutoSize = True
        Me.SCFrontOfCardCheckBox.Checked = True
        Me.SCFrontOfCardCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SCFrontOfCardCheckBox.Location = New System.Drawing.Point(6, 42)
        Me.SCFrontOfCardCheckBox.Name = "SCFrontOfCardCheckBox"
        Me.SCFrontOfCardCheckBox.Size = New System.Drawing.Size(109, 17)
        Me.SCFrontOfCardCheckBox.TabIndex = 0
        Me.SCFrontOfCardCheckBox.Text = "Front of the cards"
        Me.SCFrontOfCardCheckBox.UseVisualStyleBackColor = True
        '
        'AllUsersNoSettingsLabel
        '
        Me.AllUsersNoSettingsLabel.AutoSize = True
        Me.AllUsersNoSettingsLabel.Location = New System.Drawing.Point(6, 14)
        Me.AllUsersNoSettingsLabel.Name = "AllUsersNoSettingsLabel"
        Me.AllUsersNoSettingsLabel.Size = New System.Drawing.Size(159, 52)
        Me.AllUsersNoSettingsLabel.TabIndex = 1
        Me.AllUsersNoSettingsLabel.Text = "There are no settings in this" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "category yet. Please suggest" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "settings th" & _
            "at you think should be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "here!"
        '
        'SaveAndExitButton
        '
        Me.SaveAndExitButton.Location = New System.Drawing.Point(229, 111)
        Me.SaveAndExitButton.Name = "SaveAndExitButton"
        Me.SaveAndExitButton.Size = New System.Drawing.Size(111, 40)
        Me.SaveAndExitButton.TabIndex = 2
        Me.SaveAndExitButton.Text = "Save && Exit"
        Me.SaveAndExitButton.UseVisualStyleBackColor = True
        '
        'CancelExitButton
        '
        Me.CancelExitButton.Location = New System.Drawing.Point(229, 193)
        Me.CancelExitButton.Name = "CancelExitButton"
        Me.CancelExitButton.Size = New System.Drawing.Size(111, 33)
        Me.CancelExitButton.TabIndex = 3
        Me.CancelExitButton.Text = "Cancel"
        Me.CancelExitButton.UseVisualStyleBackColor = True
        '
        'ReloadButton
        '
        Me.ReloadButton.Location = New System.Drawing.Point(229, 157)
        Me.ReloadButton.Name = "ReloadButton"
        Me.ReloadButton.Size = New System.Drawing.Size(111, 30)
        Me.ReloadButton.TabIndex = 4
        Me.ReloadButton.Text = "Reload"
        Me.ReloadButton.UseVisualStyleBackColor = True
        '
        'SettingsTabControl
        '
        Me.SettingsTabControl.Controls.Add(Me.SetSpecificTabPage)
        Me.SettingsTabControl.Controls.Add(Me.UserSpecificTabPage)
        Me.SettingsTabControl.Controls.Add(Me.AllUsersTabPage)
        Me.SettingsTabControl.Location = New System.Drawing.Point(12, 12)
        Me.SettingsTabControl.Name = "SettingsTabControl"
        Me.SettingsTabControl.SelectedIndex = 0
        Me.SettingsTabControl.Size = New System.Drawing.Size(211, 220)
        Me.SettingsTabControl.TabIndex = 5
        '
        'SetSpecificTabPage
        '
        Me.SetSpecificTabPage.Controls.Add(Me.SpellCheckGroupBox)
        Me.SetSpecificTabPage.Location = New System.Drawing.Point(4, 22)
        Me.SetSpecificTabPage.Name = "SetSpecificTabPage"
        Me.SetSpecificTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SetSpecificTabPage.Size = New System.Drawing.Size(203, 194)
        Me.SetSpecificTabPage.TabIndex = 0
        Me.SetSpecificTabPage.Text = "Set Specific"
        Me.SetSpecificTabPage.UseVisualStyleBackColor = True
        '
        'UserSpecificTabPage
        '
        Me.UserSpecificTabPage.Controls.Add(Me.CheckForUpdatesGroupBox)
        Me.UserSpecificTabPage.Controls.Add(Me.SplashScreenGroupBox)
        Me.UserSpecificTabPage.Controls.Add(Me.FileAssociationsGroupBox)
        Me.UserSpecificTabPage.Location = New System.Drawing.Point(4, 22)
        Me.UserSpecificTabPage.Name = "UserSpecificTabPage"
        Me.UserSpecificTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.UserSpecificTabPage.Size = New System.Drawing.Size(203, 194)
        Me.UserSpecificTabPage.TabIndex = 1
        Me.UserSpecificTabPage.Text = "User Specific"
        Me.UserSpecificTabPage.UseVisualStyleBackColor = True
        '
        'SplashScreenGroupBox
        '
        Me.SplashScreenGroupBox.Controls.Add(Me.SplashScreenCheckBox)
        Me.SplashScreenGroupBox.Location = New System.Drawing.Point(7, 61)
        Me.SplashScreenGroupBox.Name = "SplashScreenGroupBox"
        Me.SplashScreenGroupBox.Size = New System.Drawing.Size(190, 45)
        Me.SplashScreenGroupBox.TabIndex = 1
        Me.SplashScreenGroupBox.TabStop = False
        Me.SplashScreenGroupBox.Text = "SplashScreen"
        '
        'SplashScreenCheckBox
        '
        Me.SplashScreenCheckBox.AutoSize = True
        Me.SplashScreenCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.SplashScreenCheckBox.Name = "SplashScreenCheckBox"
        Me.SplashScreenCheckBox.Size = New System.Drawing.Size(186, 17)
        Me.SplashScreenCheckBox.TabIndex = 0
        Me.SplashScreenCheckBox.Text = "Show the splashscreen on startup"
        Me.SplashScreenCheckBox.UseVisualStyleBackColor = True
        '
        'FileAssociationsGroupBox
        '
        Me.FileAssociationsGroupBox.Controls.Add(Me.BsfciFileAssociationCheckBox)
        Me.FileAssociationsGroupBox.Location = New System.Drawing.Point(7, 7)
        Me.FileAssociationsGroupBox.Name = "FileAssociationsGroupBox"
        Me.FileAssociationsGroupBox.Size = New System.Drawing.Size(190, 47)
        Me.FileAssociationsGroupBox.TabIndex = 0
        Me.FileAssociationsGroupBox.TabStop = False
        Me.FileAssociationsGroupBox.Text = "File Associations"
        '
        'BsfciFileAssociationCheckBox
        '
        Me.BsfciFileAssociationCheckBox.AutoSize = True
        Me.BsfciFileAssociationCheckBox.Location = New System.Drawing.Point(7, 20)
        Me.BsfciFileAssociationCheckBox.Name = "BsfciFileAssociationCheckBox"
        Me.BsfciFileAssociationCheckBox.Size = New System.Drawing.Size(175, 17)
        Me.BsfciFileAssociationCheckBox.TabIndex = 0
        Me.BsfciFileAssociationCheckBox.Text = "Associate INI Sets (*.bsfci) Files"
        Me.BsfciFileAssociationCheckBox.UseVisualStyleBackColor = True
        '
        'AllUsersTabPage
        '
        Me.AllUsersTabPage.Controls.Add(Me.AllUsersNoSettingsLabel)
        Me.AllUsersTabPage.Location = New System.Drawing.Point(4, 22)
        Me.AllUsersTabPage.Name = "AllUsersTabPage"
        Me.AllUsersTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.AllUsersTabPage.Size = New System.Drawing.Size(203, 194)
        Me.AllUsersTabPage.TabIndex = 2
        Me.AllUsersTabPage.Text = "All Users"
        Me.AllUsersTabPage.UseVisualStyleBackColor = True
        '
        'CheckForUpdatesGroupBox
        '
        Me.CheckForUpdatesGroupBox.Controls.Add(Me.CheckUpdatesStartUpCheckBox)
        Me.CheckForUpdatesGroupBox.Location = New System.Drawing.Point(7, 113)
        Me.CheckForUpdatesGroupBox.Name = "CheckForUpdatesGroupBox"
        Me.CheckForUpdatesGroupBox.Size = New System.Drawing.Size(190, 52)
        Me.CheckForUpdatesGroupBox.TabIndex = 2
        Me.CheckForUpdatesGroupBox.TabStop = False
        Me.CheckForUpdatesGroupBox.Text = "Check For Updates"
        '
        'CheckUpdatesStartUpCheckBox
        '
        Me.CheckUpdatesStartUpCheckBox.AutoSize = True
        Me.CheckUpdatesStartUpCheckBox.Location = New System.Drawing.Point(7, 20)
        Me.CheckUpdatesStartUpCheckBox.Name = "CheckUpdatesStartUpCheckBox"
        Me.CheckUpdatesStartUpCheckBox.Size = New System.Drawing.Size(167, 17)
        Me.CheckUpdatesStartUpCheckBox.TabIndex = 0
        Me.CheckUpdatesStartUpCheckBox.Text = "Check for Updates on Startup"
        Me.CheckUpdatesStartUpCheckBox.UseVisualStyleBackColor = True
        '
        'BSFC_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 238)
        Me.Controls.Add(Me.SettingsTabControl)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.CancelExitButton)
        Me.Controls.Add(Me.SaveAndExitButton)
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BSFC_Settings"
        Me.Text = "Discovery FlashCards - Settings"
        Me.SpellCheckGroupBox.ResumeLayout(False)
        Me.SpellCheckGroupBox.PerformLayout()
        Me.CheckSpellingOfGroupBox.ResumeLayout(False)
        Me.CheckSpellingOfGroupBox.PerformLayout()
        Me.SettingsTabControl.ResumeLayout(False)
        Me.SetSpecificTabPage.ResumeLayout(False)
        Me.UserSpecificTabPage.ResumeLayout(False)
        Me.SplashScreenGroupBox.ResumeLayout(False)
        Me.SplashScreenGroupBox.PerformLayout()
        Me.FileAssociationsGroupBox.ResumeLayout(False)
        Me.FileAssociationsGroupBox.PerformLayout()
        Me.AllUsersTabPage.ResumeLayout(False)
        Me.AllUsersTabPage.PerformLayout()
        Me.CheckForUpdatesGroupBox.ResumeLayout(False)
        Me.CheckForUpdatesGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SpellCheckGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SCDoNotShowAgainCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckSpellingOfGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SCOnlyInUseCardsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SCAddInfoOfCardCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SCBackOfCardCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SCFrontOfCardCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AllUsersNoSettingsLabel As System.Windows.Forms.Label
    Friend WithEvents SaveAndExitButton As System.Windows.Forms.Button
    Friend WithEvents CancelExitButton As System.Windows.Forms.Button
    Friend WithEvents ReloadButton As System.Windows.Forms.Button
    Friend WithEvents SettingsTabControl As System.Windows.Forms.TabControl
    Friend WithEvents SetSpecificTabPage As System.Windows.Forms.TabPage
    Friend WithEvents UserSpecificTabPage As System.Windows.Forms.TabPage
    Friend WithEvents AllUsersTabPage As System.Windows.Forms.TabPage
    Friend WithEvents FileAssociationsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BsfciFileAssociationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SplashScreenGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SplashScreenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckForUpdatesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CheckUpdatesStartUpCheckBox As System.Windows.Forms.CheckBox
End Class
End Namespace
