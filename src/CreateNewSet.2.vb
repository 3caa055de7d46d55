Option Strict On

Imports System.IO
Imports TelriNia
Imports TelriNia.AddTools
Imports TelriNia.DiscoveryFlashCards.AppData

Public Class CreateNewSet

    Private Sub CreateSetButton_Click(sender As Object, _
                                      e As EventArgs) _
    Handles CreateSetButton.Click
        ' INI is the only structure offered; when it is unchecked nothing is written and the
        ' dialog stays open.
        If INIRadioButton.Checked Then
            ' The control limits the count to 1 through 999, so at least one card is always
            ' written.
            CreateINISet(SetNameTextBox.Text, CInt(SetCardsNumericUpDown.Value))
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub CancelSetCreateButton_Click(sender As Object, _
                                            e As EventArgs) _
    Handles CancelSetCreateButton.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SelectPathButton_Click(sender As Object, _
                                       e As EventArgs) _
    Handles SelectPathButton.Click
        SaveFileDialog.InitialDirectory = AppSettings.SetsPath
        SaveFileDialog.FileName = AppSettings.OpenSet
        If SaveFileDialog.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        ' The extension is dropped because CreateINISet appends it; choosing C:\Sets\Bio.bsfci
        ' yields C:\Sets\Bio.
        SetNameTextBox.Text = Path.GetDirectoryName(SaveFileDialog.FileName) + _
                              "\" + _
                              Path.GetFileNameWithoutExtension(SaveFileDialog.FileName)
        ToolTip.SetToolTip(SetNameTextBox, SetNameTextBox.Text)
    End Sub

    Private Sub CreateNewSet_HelpButtonClicked(sender As Object, _
                                               e As System.ComponentModel.CancelEventArgs) _
    Handles Me.HelpButtonClicked
        ' The topic comes from the HelpTopics section of AppSettings.ini, with "False" as the
        ' fallback value.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath + "/Discovery FlashCards Help.chm", _
                      HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath + _
                                                    "\AppSettings.ini", "HelpTopics", _
                                                        "The Create New Set Form", _
                                                        "False"))
    End Sub

    Private Sub CreateNewSet_KeyDown(sender As Object, _
                                     e As KeyEventArgs) _
    Handles Me.KeyDown
        Select Case e.KeyCode
            ' The form has KeyPreview set, so F1 arrives here before the focused control does.
            Case Keys.F1
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath + "/Discovery FlashCards Help.chm", _
                              HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath + _
                                                                "\AppSettings.ini", "HelpTopics", _
                                                                "The Create New Set Form", _
                                                                "False"))
                e.Handled = True
        End Select
    End Sub

    Private Sub CreateNewSet_Load(sender As Object, _
                                  e As EventArgs) _
    Handles Me.Load
        ' Defaults to the last created set, which CreateINISet stores after a successful write.
        SetNameTextBox.Text = AppSettings.SetsPath + "\" + AppSettings.OpenSet
        ToolTip.SetToolTip(SetNameTextBox, SetNameTextBox.Text)
    End Sub

    Public Shared Sub CreateINISet(ByVal FilePath As String, _
                                   ByVal NumberCards As Integer)
        If File.Exists(FilePath + ".bsfci") Then
            Dim Result As MsgBoxResult
            Result = MsgBox(
                "The set:  """ + _
                FilePath + """" + _
                "  Already exists, would you like to overwrite the set and create a new set?", _
            MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            If Result = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        ' File.Create empties an existing file, so an overwritten set starts blank; closing the
        ' handle lets the later writes open it.
        Dim FileStream As FileStream = File.Create(FilePath + ".bsfci")
        FileStream.Close()
        Try
            INIData.SetSetting(FilePath + ".bsfci", "#ofCards", NumberCards, "Settings")
            INI.SetValue(FilePath + ".bsfci", "Settings", "Version", 1.0)
            Data.SetValue(FilePath + ".bsfc", "Settings", "Note", _
                          "A """ & ChrW(22) & """ character is a line separator, this is due to the fact that INIs do not " & _
                          "support multi-line values.")
            File.AppendAllText(FilePath + ".bsfci", vbCrLf)
            Dim cardnumber As Integer
            ' Sections are numbered from 1, so 3 cards give Card1 through Card3, each unused with
            ' empty text fields.
            For cardnumber = 1 To NumberCards
                Data.SetValue(FilePath + ".bsfc", "Card" & cardnumber, _
                              "InUse", CStr(False))
                Data.SetValue(FilePath + ".bsfc", "Card" & cardnumber, _
                              "FrontText", "")
                Data.SetValue(FilePath + ".bsfc", "Card" & cardnumber, _
                              "BackText", "")
                Data.SetValue(FilePath + ".bsfc", "Card" & cardnumber, _
                              "AddInfo", "")
                File.AppendAllText(FilePath + ".bsfci", vbCrLf)
            Next
            ' Stored only after every write succeeds, so a caught error keeps the previous
            ' location.
            AppSettings.SetsPath = Path.GetDirectoryName(FilePath + ".bsfci")
            AppSettings.OpenSet = Path.GetFileNameWithoutExtension(FilePath + ".bsfci")
        Catch ex As InvalidCastException
            MsgBox("Error, you must enter a valid #. No Text is allowed.", _
                   MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, _
                   "Discovery FlashCards: Non-valid Card Number")
        End Try
    End Sub

End Class
