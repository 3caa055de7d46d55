Imports System.IO
Imports TelriNia.AddTools

Public Class ModifySet

    'HELP System
    Private Sub ModifySet_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The topic comes from AppSettings.ini, and "False" is passed when no entry exists.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Modify Set Form", "False"))
    End Sub
    Private Sub ModifySet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Modify Set Form", "False"))
                ' KeyPreview lets the form see F1 first, and Handled stops the focused control
                ' from also acting on it.
                e.Handled = True
        End Select
    End Sub

    'Load
    Private Sub ModifySet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SetNameTextBox.Text = AppSettings.SetsPath & "\" & AppSettings.OpenSet
        ToolTip.SetToolTip(SetNameGroupBox, "Leave alone to change existing set, Change to copy existing set and apply these AppSettings")

        SetNameTextBox.Text = AppSettings.SetsPath & "\" & AppSettings.OpenSet
        ToolTip.SetToolTip(SetNameTextBox, SetNameTextBox.Text)

        ' The picker starts at the open set's current size, so accepting it unchanged keeps every
        ' card.
        SetCardsNumericUpDown.Value = Data.NumberCards("OpenSet")


    End Sub
    Private Sub CreateSetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateSetButton.Click

        ' The temp name is fixed, and File.Create truncates any file left from an earlier run.
        Dim TempSetFile As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\ModifySet.bsfci"

        If INIRadioButton.Checked = True Then 'If INI radio box is checked

            Dim FileCreator As FileStream

            Try
                'Create or find the file
                FileCreator = File.Create(TempSetFile)

                'Close the temp file so changes can be made to it
                FileCreator.Close()

                'Sets the number of card cards the set will have
                INIData.SetSetting(TempSetFile, "#ofCards", CInt(SetCardsNumericUpDown.Value), "Settings")

                'Write global settings for the set:
                INI.SetValue(TempSetFile, "Settings", "Version", 1.0)
                ' ChrW(22) stands in for line breaks inside values, since INI values are
                ' single-line.
                INI.SetValue(TempSetFile, "Settings", "Note", "A """ & ChrW(22) & """ character is a line separator, this is due to the fact that INIs do not support multi-line values.")

                'Step by each line of the file to insert blank Discovery FlashCards
                File.AppendAllText(TempSetFile, ControlChars.CrLf)

                ' Every card section is written blank first, so each copied card below lands on an
                ' existing section.
                For Card As Integer = 1 To SetCardsNumericUpDown.Value

                    INI.SetValue(TempSetFile, "Card" & Card, "InUse", False)
                    INI.SetValue(TempSetFile, "Card" & Card, "FrontText", "")
                    INI.SetValue(TempSetFile, "Card" & Card, "BackText", "")
                    INI.SetValue(TempSetFile, "Card" & Card, "AddInfo", "")

                    File.AppendAllText(TempSetFile, ControlChars.CrLf)

                Next Card

                Dim SequencedCard As Integer

                For Card As Integer = 1 To Data.NumberCards("OpenSet") 'Goes line by line of the original file

                    Dim NewFlashCard As New DiscoveryFlashCard(Card)

                    'Moves InUse Cards
                    If NewFlashCard.InUse = True Then

                        ' Cards in use are packed from Card1 with no gaps. For example, in-use
                        ' cards 2, 5 and 9 become cards 1, 2 and 3.
                        SequencedCard += 1

                        Dim CopiedFlashCard As New DiscoveryFlashCard(SequencedCard, TempSetFile)

                        'write the old data to the new sequence card
                        CopiedFlashCard.InUse = True
                        CopiedFlashCard.Front = NewFlashCard.Front
                        CopiedFlashCard.Back = NewFlashCard.Back
                        CopiedFlashCard.AdditionalInfo = NewFlashCard.AdditionalInfo

                    End If

                    ' Copying stops once the new set is full, so in-use cards beyond the new size
                    ' are dropped.
                    If SequencedCard = SetCardsNumericUpDown.Value Then
                        Exit For
                    End If

                Next Card

                'Change specs
                AppSettings.OpenSet = Path.GetFileName(SetNameTextBox.Text)
                AppSettings.SetsPath = Path.GetDirectoryName(SetNameTextBox.Text)

                'Delete original, and a .bsfc of the same name, which the loader would read first
                File.Delete(SetNameTextBox.Text & ".bsfc")
                File.Delete(SetNameTextBox.Text & ".bsfci")

                'Rename temp file to an original
                File.Move(TempSetFile, SetNameTextBox.Text & ".bsfci")

                ' The file has already been replaced by this point, so closing ends the operation.
                Me.Close()

                'Make sure that the user can only insert valid Card numbers
            Catch ex As InvalidCastException

                MsgBox("Error, you must enter a valid #. No Text is allowed.", MsgBoxStyle.Exclamation, "Discovery FlashCards: Non-valid Card Number")

            End Try

        End If

    End Sub

    'Buttons
    Private Sub SelectPathButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectPathButton.Click

        SaveFileDialog.InitialDirectory = AppSettings.SetsPath
        SaveFileDialog.FileName = AppSettings.OpenSet
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then


            ' The extension is stripped because ".bsfci" is appended when the original is deleted
            ' and the temp file is moved.
            SetNameTextBox.Text = Path.GetDirectoryName(SaveFileDialog.FileName) & "\" & Path.GetFileNameWithoutExtension(SaveFileDialog.FileName)
            ToolTip.SetToolTip(SetNameTextBox, SetNameTextBox.Text)

        End If

    End Sub

End Class
