Imports TelriNia.DiscoveryFlashCards
' Loads the open card set's spell-check options from its .bsfc file and the current user's startup
' options from AppSettings.ini into the check boxes, and writes them back on save. SettingsToForm
' fills the boxes when the form loads and again on Reload. Save writes every box, calls
' My.Application.Install or Uninstall to match the association box, sets DialogResult to OK and
' closes. Cancel closes without writing anything. F1 and the title-bar help button open the same
' help file at a topic whose name is read from AppSettings.ini.
Imports TelriNia.AddTools

Namespace Global.TelriNia.StudyFlashCards
Public Class BSFC_Settings
    ''' <summary>
    ''' The set file path comes from SetsPath and OpenSet, so both must name the open set before
    ''' this runs or the wrong file is read.
    ''' </summary>
    Private Sub SettingsToForm()
        SCFrontOfCardCheckBox.Checked = Data.GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckFront")
        SCBackOfCardCheckBox.Checked = Data.GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckBack")
        SCAddInfoOfCardCheckBox.Checked = Data.GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckAddInfo")
        SCOnlyInUseCardsCheckBox.Checked = Data.GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckInUse")
        SCDoNotShowAgainCheckBox.Checked = Data.GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckHide")
        ' Read through INI.GetValue with the user name as the section, while the next two use
        ' INIData.GetSetting with the user name as the last argument; both read the same file.
        BsfciFileAssociationCheckBox.Checked = CBool(INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", My.User.Name, "AssociateBsfciFiles", False))
        SplashScreenCheckBox.Checked = INIData.GetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "ShowSplashScreen", -1, My.User.Name)
        CheckUpdatesStartUpCheckBox.Checked = INIData.GetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "CheckUpdatesStartup", -1, My.User.Name)
    End Sub

    Private Sub BSFC_Settings_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Settings Form", False))
    End Sub

    ''' <summary>
    ''' KeyPreview is on in the designer, so F1 reaches this handler even while a child control has
    ''' focus.
    ''' </summary>
    Private Sub BSFC_Settings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Settings Form", False))
                e.Handled = True
        End Select
    End Sub

    Private Sub BSFC_Settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SettingsToForm()
    End Sub

    Private Sub SaveAndExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAndExitButton.Click
        ' Because this constant is True, the second Case matches a checked box, making the Select
        ' an if/else on the check state.
        Const InstallApplication As Boolean = True
        Data.SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckFront", SCFrontOfCardCheckBox.Checked)
        Data.SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckBack", SCBackOfCardCheckBox.Checked)
        Data.SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckAddInfo", SCAddInfoOfCardCheckBox.Checked)
        Data.SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckInUse", SCOnlyInUseCardsCheckBox.Checked)
        Data.SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckHide", SCDoNotShowAgainCheckBox.Checked)

        Select Case BsfciFileAssociationCheckBox.Checked
            Case False
                My.Application.Uninstall()

            Case InstallApplication
                My.Application.Install()

        End Select
        ' If Install or Uninstall throws, none of these three user settings are written, though
        ' the set settings above already are.
        INIData.SetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "AssociateBsfciFiles", BsfciFileAssociationCheckBox.Checked, My.User.Name)
        INIData.SetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "ShowSplashScreen", SplashScreenCheckBox.Checked, My.User.Name)
        INIData.SetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "CheckUpdatesStartup", CheckUpdatesStartUpCheckBox.Checked, My.User.Name)

        ' Setting DialogResult lets a caller using ShowDialog tell a save from a cancel.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelExitButton.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rereads both files, discarding any check-box changes made since the last save.
    ''' </summary>
    Private Sub ReloadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadButton.Click
        SettingsToForm()
    End Sub
End Class
End Namespace
