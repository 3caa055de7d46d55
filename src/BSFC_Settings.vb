' A settings dialog that fills its checkboxes and a log-location box from two sources and writes
' them back when saved. The card options come from the open set's .bsfc file, and the rest come
' from AppSettings.ini in the program folder. Load and Reload both fill the form through
' SettingsToForm. Save writes every value back, applies the file-association choice, then closes
' with OK. Cancel closes with nothing written, and F1 or the title-bar help button open this
' form's help topic.
Imports System.ComponentModel

Public Class BSFC_Settings

    Private Sub SettingsToForm()
        ' Loads Settings into the form
        SCFrontOfCardCheckBox.Checked = GetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckFront")
        SCBackOfCardCheckBox.Checked = GetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckBack")
        SCAddInfoOfCardCheckBox.Checked = GetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckAddInfo")
        SCOnlyInUseCardsCheckBox.Checked = GetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckInUse")
        SCDoNotShowAgainCheckBox.Checked = GetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckHide")

        ' This value sits in a section named after the current user, so each user keeps their own
        ' association choice; the string default "False" becomes an unchecked box.
        BsfciFileAssociationCheckBox.Checked = AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", My.User.Name, "AssociateBsfciFiles", "False")
        ' The numeric default -1 converts to True, so a missing entry leaves the box checked; the
        ' last argument names the section, as in the save handler.
        SplashScreenCheckBox.Checked = INIData.GetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "ShowSplashScreen", -1, My.User.Name)
        CheckUpdatesStartUpCheckBox.Checked = INIData.GetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "CheckUpdatesStartup", -1, My.User.Name)
        ' Unlike the per-user entries above, this one lives in the shared "Settings" section, and
        ' its default of 1 also converts to True.
        LogErrorsCheckBox.Checked = INIData.GetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "LogProgramErrors", 1, "Settings")
        LogFileLocationTextBox.Text = AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "Settings", "LogFileLocation", "%AppDataDB%")
    End Sub

    Private Sub BSFC_Settings_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help topic is looked up under this form's key in the HelpTopics section of
        ' AppSettings.ini.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, _
    AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Settings Form", "False"))
    End Sub

    Private Sub BSFC_Settings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, _
     AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Settings Form", "False"))
                ' Marking the key handled stops F1 from being processed further once help is
                ' shown.
                e.Handled = True
        End Select

    End Sub

    Private Sub BSFC_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SettingsToForm()
    End Sub

    Private Sub SaveAndExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndExitButton.Click
        ' Save new settings
        SetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckFront", SCFrontOfCardCheckBox.Checked)
        SetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckBack", SCBackOfCardCheckBox.Checked)
        SetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckAddInfo", SCAddInfoOfCardCheckBox.Checked)
        SetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckInUse", SCOnlyInUseCardsCheckBox.Checked)
        SetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckHide", SCDoNotShowAgainCheckBox.Checked)

        ' This runs on every save, whether or not the checkbox changed, so Install or Uninstall is
        ' called each time.
        Select Case BsfciFileAssociationCheckBox.Checked
            Case False
                My.Application.Uninstall()
            Case True
                My.Application.Install()
        End Select
        INIData.SetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "AssociateBsfciFiles", BsfciFileAssociationCheckBox.Checked, My.User.Name)
        INIData.SetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "ShowSplashScreen", SplashScreenCheckBox.Checked, My.User.Name)
        INIData.SetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "CheckUpdatesStartup", CheckUpdatesStartUpCheckBox.Checked, My.User.Name)

        INIData.SetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "LogProgramErrors", LogErrorsCheckBox.Checked, "Settings")
        AddTools.INI.SetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "Settings", "LogFileLocation", LogFileLocationTextBox.Text)

        ' Setting DialogResult to OK lets a caller using ShowDialog know the values were written.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelExitButton.Click
        ' Cancel Changes

        DialogResult = Windows.Forms.DialogResult.Cancel
        ' Nothing is written here, so both files keep their earlier values.
        Close()
    End Sub

    Private Sub ReloadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadButton.Click
        ' Re-reading both files throws away any unsaved edits in the form.
        SettingsToForm()
    End Sub
End Class
