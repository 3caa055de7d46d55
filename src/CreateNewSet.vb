' Runs the dialog that builds a new card set on disk. The path box is filled on load from the
' stored sets folder and open-set name, and it can be replaced through the save dialog. The Create
' button passes that path and the card count to CreateINISet, which writes the file and stores the
' new folder and name as the open set. The dialog closes with OK only when CreateINISet reports
' success. F1 and the title-bar help button open the same help topic.
Imports System.ComponentModel
Imports System.IO
Imports TelriNia.AddTools


Public Class CreateNewSet

    Private Sub CreateSetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CreateSetButton.Click
        ' INI is the only format offered, and the designer checks it by default. The count comes
        ' from the up-down box, which is limited to 1 to 999.
        If INIRadioButton.Checked Then
            Dim SetCreated As Boolean =
                CreateINISet(SetNameTextBox.Text, Convert.ToInt32(SetCardsNumericUpDown.Value))
            ' On failure the dialog stays open so the user can pick another path.
            If SetCreated Then
                DialogResult = DialogResult.OK
                Close()
            End If
        End If
    End Sub

    Private Sub CancelSetCreateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CancelSetCreateButton.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' The extension is removed from the chosen file so the box holds a path without it. For
    ''' example, "C:\Sets\Verbs.bsfci" becomes "C:\Sets\Verbs", and CreateINISet adds ".bsfci" back.
    ''' </summary>
    Private Sub SelectPathButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles SelectPathButton.Click
        SaveFileDialog.InitialDirectory = AppSettings.SetsPath
        SaveFileDialog.FileName = AppSettings.OpenSet
        If SaveFileDialog.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        SetNameTextBox.Text = Path.GetDirectoryName(SaveFileDialog.FileName)
        SetNameTextBox.Text += "\"
        SetNameTextBox.Text += Path.GetFileNameWithoutExtension(SaveFileDialog.FileName)
        ' The tooltip shows the whole path, which may be wider than the box.
        ToolTip.SetToolTip(SetNameTextBox, SetNameTextBox.Text)
    End Sub

    Private Sub CreateNewSet_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) _
        Handles Me.HelpButtonClicked
        System.Windows.Forms.Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm",
                                           HelpNavigator.Topic,
                                           INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini",
                                                        "HelpTopics", "The Create New Set Form", "False"))
    End Sub

    ''' <summary>
    ''' This handler only fires because KeyPreview is set on the form, which lets it see F1 even
    ''' while a child control has focus.
    ''' </summary>
    Private Sub CreateNewSet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                System.Windows.Forms.Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm",
                                                   HelpNavigator.Topic,
                                                   INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini",
                                                                "HelpTopics", "The Create New Set Form", "False"))
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the last open set's path. For example, SetsPath "C:\Sets" and OpenSet "Spanish"
    ''' give "C:\Sets\Spanish".
    ''' </summary>
    Private Sub CreateNewSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        SetNameTextBox.Text = AppSettings.SetsPath
        SetNameTextBox.Text += "\"
        SetNameTextBox.Text += AppSettings.OpenSet
        ToolTip.SetToolTip(SetNameTextBox, SetNameTextBox.Text)
    End Sub

    ''' <summary>
    ''' Expects FilePath without an extension. It returns True once the set file is written and
    ''' False if the user declines to overwrite or access is denied.
    ''' </summary>
    Public Shared Function CreateINISet(ByVal FilePath As String, ByVal NumberCards As Integer) As Boolean
        Dim folderPath As String = ""
        Dim filename As String = ""
        ' The folder and file name are cleaned separately, because each has its own set of invalid
        ' characters, and then they are joined again.
        Misc_Tools.SeperatePathFromFileName(FilePath, folderPath, filename)
        folderPath = Misc_Tools.PathWithoutInvalidChars(folderPath)
        filename = Misc_Tools.FileNameWithoutInvalidChars(filename)
        FilePath = folderPath & "\" & filename
        If File.Exists(FilePath & ".bsfci") Or File.Exists(FilePath & ".bsfc") Then
            Dim AskIfOverite As MsgBoxResult = _
                MsgBox("The set:  " & Chr(34) & FilePath & Chr(34) &
                        "  Already exists, would you like to overwrite the set and create a new set?", _
                       vbQuestion + vbYesNo)
            If AskIfOverite = MsgBoxResult.No Then
                ' Exiting here returns False, the default value of a Boolean.
                Exit Function
            End If
        End If
        Try
            ' CreateDirectory does nothing if the folder already exists.
            Directory.CreateDirectory(folderPath)
            ' File.Create empties an existing file. The stream is closed at once so the calls
            ' below can open the file.
            Dim fs As IO.FileStream = File.Create(FilePath & ".bsfci")
            fs.Close()
            ' A .bsfc of the same name would be loaded in place of the new set, so it is replaced too.
            File.Delete(FilePath & ".bsfc")
            Try
                'Write ini set configuration
                INIData.SetSetting(FilePath & ".bsfci", "#ofCards", NumberCards, "Settings")
                INI.SetValue(FilePath & ".bsfci", "Settings", "Version", 1.0)
                Data.SetValue(FilePath & ".bsfci", "Settings", "Note",
                              "A """ & ChrW(22) & """ character is a line separator, this is due to the fact that INIs do not support multi-line values.")
                File.AppendAllText(FilePath & ".bsfci", vbCrLf)
                ' With NumberCards = 3 this writes sections Card1 to Card3, each with four keys,
                ' and appends one blank line per card.
                For i As Integer = 1 To NumberCards
                    Data.SetValue(FilePath & ".bsfci", "Card" & CStr(i), "InUse", CStr(False))
                    Data.SetValue(FilePath & ".bsfci", "Card" & CStr(i), "FrontText", "")
                    Data.SetValue(FilePath & ".bsfci", "Card" & CStr(i), "BackText", "")
                    Data.SetValue(FilePath & ".bsfci", "Card" & CStr(i), "AddInfo", "")
                    File.AppendAllText(FilePath & ".bsfci", vbCrLf)
                Next
                ' The folder and extensionless name are stored separately, in the same form that
                ' Load and SelectPathButton_Click combine them.
                AppSettings.SetsPath = Path.GetDirectoryName(FilePath & ".bsfci")
                AppSettings.OpenSet = Path.GetFileNameWithoutExtension(FilePath & ".bsfci")
            Catch ex As InvalidCastException
                MsgBox("Error, you must enter a valid #. No Text is allowed.", MsgBoxStyle.Exclamation,
                       "Discovery FlashCards: Non-valid Card Number")
            End Try
        Catch ex As UnauthorizedAccessException
            MsgBox(
                "You cannot save the file to the location specified. Either you do not have permission to save to the specified location or the file already exists and is read only." & vbCrLf & _
                vbCrLf &
                "Please save the file to a different location.", MsgBoxStyle.Exclamation,
                "Discovery FlashCards - Create Set Bad Location")
            Return (False)
        End Try
        Return (True)
    End Function

End Class
