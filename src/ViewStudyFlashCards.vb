Imports Microsoft.Office.Interop
Imports System.IO
Imports TelriNia.AddTools
Imports System.Windows.Forms

Public Class ViewStudyFlashCards

#Region "Form Loading and Closing"

    ''' <summary>
    ''' Handles the form's function-key shortcuts, from refreshing the grid
    ''' and opening help to inserting symbols and checking spelling.
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub ViewStudyFlashCards_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.F5
                StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
                Me.Refresh()
                e.Handled = True
            Case System.Windows.Forms.Keys.F1
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Main Form", False))
                e.Handled = True
            Case System.Windows.Forms.Keys.F2
                Call Me.SquareRootSymbolToolStripMenuItem.PerformClick()
                e.Handled = True
            Case System.Windows.Forms.Keys.F3
                Call Me.SquaredSymbolToolStripMenuItem.PerformClick()
                e.Handled = True
            Case System.Windows.Forms.Keys.F4
                Call Me.CubedSymbolToolStripMenuItem.PerformClick()
                e.Handled = True
            Case System.Windows.Forms.Keys.F6
                Call Me.PlusMinusSignToolStripMenuItem.PerformClick()
                e.Handled = True
            Case System.Windows.Forms.Keys.F7
                Call Me.CheckSpellingOfTheSetToolStripMenuItem.PerformClick()
                e.Handled = True
            Case Else
                ' Do nothing
        End Select

    End Sub

    ''' <summary>
    ''' Finishes the saving of changes in the dataGridView before the form closes.
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub ViewStudyFlashCards_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)

    End Sub

    ''' <summary>
    ''' Loads the original entries from the set into the DataGridView.
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub ViewStudyFlashCards_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()

        ' Add Tooltips
        ToolTip.SetToolTip(Me.EditGroupBox, "You can also edit directly from above, just click in a box and type!")
        ToolTip.SetToolTip(Me.DeleteGroupBox, "You can also delete a card by Unchecking the InUse checkbox above!")
        ToolTip.SetToolTip(Me.CreateNewGroupBox, "You can also create a card by checking the InUse checkbox and editing the details of the card above!")

    End Sub

    ''' <summary>
    ''' Every new DataSource ends here: the bound columns are made editable again, but the
    ''' read-only card number, and the columns and rows are sized to the cards' texts.
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub StudyFlashCardsDataGridView_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles StudyFlashCardsDataGridView.DataBindingComplete

        For Each column As DataGridViewColumn In StudyFlashCardsDataGridView.Columns
            column.ReadOnly = (column.DataPropertyName = "CardNumb")
        Next
        StudyFlashCardsDataGridView.AutoResizeColumns()
        StudyFlashCardsDataGridView.AutoResizeRows()

    End Sub

    Function StudyFlashCardstoArray()
        ' Read each value in from the Set and
        ' Add it to an array of DiscoveryFlashCard
        ' Note: checking for InUse = TRUE must be done outside
        ' of this function to prevent entries with InUse = FALSE from being listed
        Dim FlashCardArray(Data.NumberCards("OpenSet") - 1) As DiscoveryFlashCard
        Dim i As Integer

        For i = 0 To (Data.NumberCards("OpenSet") - 1)
            Dim NewCard As New DiscoveryFlashCard(i + 1)
            FlashCardArray(i) = NewCard
        Next

        StudyFlashCardsLabel.Text = "Open Set: '" & _
                                    AppSettings.SetsPath & "\" & _
                                    AppSettings.OpenSet & "'"

        Return FlashCardArray

    End Function

#End Region

#Region "Button Click Events"

    ''' Securely finishes the savings of any changes
    ''' Then Shows the Create Discovery FlashCard Form
    ''' Then refreshes the DataGridView.
    Private Sub CreateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateButton.Click

        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)

        CreateStudyFlashCardForm.ShowDialog()

        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()

    End Sub

    ''' <summary>
    ''' Securely finishes the saving of any changes to Dataview
    ''' Then calls its function to update the card.
    ''' </summary>
    ''' <param name="sender">The sender</param>
    ''' <param name="e">The EventArgs</param>
    ''' <remarks>
    ''' You can type in a # into the box above, and then use this button on it
    ''' to "turn off" the card from being viewed or tested with.
    ''' You can always edit it and turn it on if you change you mind.
    ''' This was implemented to retain past cards but to not test them
    ''' in the set. SO YOU NEVER NEED TO DELETE ANY CARDS NOW!! JUST
    ''' DEACTIVATE YOUR OLD CARDS.
    ''' </remarks>
    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click

        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)

        ' Try to catch a cast to integer exception. If they enter the 
        ' wrong number or a text, there will be an error popup.
        Try
            Dim CardNumber As Integer = CInt(DeleteTextBox.Text)
            If ((CardNumber >= 1) And (CardNumber <= (Data.NumberCards("OpenSet")))) Then
                Data.SetValue(AppSettings.SetsPath & "\" & _
                                  AppSettings.OpenSet & ".bsfc", _
                                  "Card" & CStr(CardNumber), _
                                  "InUse", _
                                  False)
                StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
            Else
                MsgBox("Error, you must enter a valid # between 1 and " & _
                       Data.NumberCards("OpenSet") & _
                       " inclusively. No Text is allowed.", _
                       MsgBoxStyle.Exclamation, _
                       "Discovery FlashCards: Non-valid Card Number")
            End If
        Catch ex As InvalidCastException
            MsgBox("Error, you must enter a valid # between 1 and " & _
                  Data.NumberCards("OpenSet") & _
                  " inclusively. No Text is allowed.", MsgBoxStyle.Exclamation, _
                  "Non-valid Card Number")
        End Try

    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click

        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)

        Try
            Dim CardNumber As Integer = CInt(EditTextBox.Text)
            If ((CardNumber >= 1) And (CardNumber <= (Data.NumberCards("OpenSet")))) Then
                Dim entry As New DiscoveryFlashCard(CardNumber)
                If entry.InUse = "False" Then
                    CreateStudyFlashCardForm.ShowDialog()
                    StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
                Else
                    entry.InUse = False
                    CreateStudyFlashCardForm.CardFrontTextBox.Text = entry.Front
                    CreateStudyFlashCardForm.CardBackTextbox.Text = entry.Back
                    CreateStudyFlashCardForm.CardInfoTextbox.Text = entry.AdditionalInfo
                    If CreateStudyFlashCardForm.ShowDialog = DialogResult.Cancel Then
                        entry.InUse = True
                    End If
                End If
            Else
                MsgBox("Error, you must enter a valid # between 1 and " & _
                       Data.NumberCards("OpenSet") & _
                       " inclusively. No Text is allowed.", _
                       MsgBoxStyle.Exclamation, _
                       "Discovery FlashCards: Non-valid Card Number")
            End If
            StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
        Catch ex As InvalidCastException
            MsgBox("Error, you must enter a valid # between 1 and " & _
                  Data.NumberCards("OpenSet") & _
                  " inclusively. No Text is allowed.", MsgBoxStyle.Exclamation, _
                  "Discovery FlashCards: Non-valid Card Number")
        End Try

    End Sub

    ''' Securely finishes the savings of any changes
    ''' Then Calls the "Test/Study Menu" that enables testing/studying of
    ''' the Discovery FlashCard Set.
    Private Sub TestButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestButton.Click

        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Me.Hide()
        Test.ShowDialog()
        Me.Show()

    End Sub

    ''' <summary>
    ''' Deletes all cards from the set
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    ''' <remarks>Note:This is what delete used to be, but since SUBSTANTIAL issues and confusement
    ''' with this feature, and better practices with being able to test with previous entries, it is
    ''' necesarry to retain past flashcards as well as give the user the ability not to test with them.
    ''' while remaining to retain them.</remarks>
    Private Sub DeleteAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllButton.Click

        Dim i As Integer
        Dim pressButton As MsgBoxResult ' Used to determine which button was pressed for the messagebox

        pressButton = MsgBox("Are you sure that you want to delete all of the Discovery FlashCards?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

        If pressButton = MsgBoxResult.Yes Then

            For i = 1 To Data.NumberCards("OpenSet")
                Data.SetValue(AppSettings.SetsPath & "\" & _
                                  AppSettings.OpenSet & ".bsfc", _
                                  "Card" & CStr(i), _
                                  "InUse", _
                                  CStr(False))
            Next
        End If

        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()

    End Sub

#End Region

#Region "MenuStrip Actions"

#Region "File Menu Actions"

    ''' <summary>
    ''' Calls up the input to ask which flashcard they want to edit, then edits it
    ''' </summary>
    ''' <param name="sender">The sender</param>
    ''' <param name="e">The eventargs</param>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        EditTextBox.Text = InputBox("Enter the card # that you wish to edit.")
        Call EditButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Calls up the input to ask which flashcard they want to delete, then deletes it
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    ''' <remarks>
    ''' You can type in a # into the box above, and then use this button on it
    ''' to "turn off" the card from being viewed or tested with.
    ''' You can always edit it and turn it on if you change you mind.
    ''' This was implemented to retain past cards but to not test them
    ''' in the set. SO YOU NEVER NEED TO DELETE ANY CARDS NOW!! JUST
    ''' DEACTIVATE YOUR OLD CARDS.
    ''' </remarks>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        DeleteTextBox.Text = InputBox("Enter the card # that you wish to delete.")
        Call DeleteButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Makes the delete all button perform a click when selected in the menu
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub DeleteAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllToolStripMenuItem.Click
        Call DeleteAllButton.PerformClick()
    End Sub

    Private Sub CreateNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Call CreateButton.PerformClick()
    End Sub

    Private Sub TestStudyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestStudyToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Call TestButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Exit the form.
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

#Region "Set Menu Actions"

    ''' <summary>
    ''' Loads a set into this form's DataGridView
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    ''' <remarks>Opens the Load Set form. Then updates DataGridView.</remarks>
    Private Sub LoadSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSetToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Call LoadSet.ShowDialog()
        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Creates a new set
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    ''' <remarks>Opens the Create New Set form. Then updates DataGridView.</remarks>
    Private Sub CreateNewSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewSetToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Call CreateNewSet.ShowDialog()
        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Opens the print form
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    Private Sub PrintSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSetToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Call Print.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the Modify Set dialog box.
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    Private Sub ModifySetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifySetToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Call ModifySet.ShowDialog()
        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Creates a .csv file from the set
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    ''' <remarks>Uses the SaveFileDialog to open up to
    ''' the Open Set Path and Open Set name, and allow the user to change
    ''' the location and name of the file. Then, it uses Data.ExportToCSV
    ''' to save the file in that location and then asks if they want to view the file.
    ''' If yes, it opens the file in it's default application for .csv </remarks>
    Private Sub CreatecsvFileFromSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatecsvFileFromSetToolStripMenuItem.Click

        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)

        SaveFileDialog.InitialDirectory = AppSettings.SetsPath
        SaveFileDialog.FileName = AppSettings.OpenSet
        Dim DialogResult = SaveFileDialog.ShowDialog
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If Data.ExportToCSV(SaveFileDialog.FileName) = True Then

            Else
                Exit Sub
            End If
            Dim result As MsgBoxResult
            result = MsgBox("The .csv file for the set was successfully created at:" & _
                            Chr(13) & Chr(13) & _
                            SaveFileDialog.FileName & _
                            Chr(13) & Chr(13) & _
                            "Would you like to open the file?", _
                            MsgBoxStyle.Information + MsgBoxStyle.YesNo, _
                            "Discovery FlashCards: File Successfully Created")
            If result = MsgBoxResult.Yes Then
                Dim ErrorState As Misc_Tools.ErrorState
                If Misc_Tools.ShellOpen("Open", SaveFileDialog.FileName, _
                                        Me, Misc_Tools.WindowStyles.ShowNormal, _
                                        ErrorState) = True Then

                Else
                    MsgBox("The File could not be opened." & Chr(13) & Chr(13) & _
                           "Reason: " & Misc_Tools.ErrorStateToString(ErrorState), MsgBoxStyle.Exclamation, _
                           "Discovery FlashCards: Error Opening .csv File")
                End If
            End If
        End If
    End Sub

#End Region

#End Region

#Region "Edit Menu Actions"

    ''' <summary>
    ''' Makes the InsertToolStripMenuItem send the key "Square root of X"
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    ''' <remarks>Used to insert square root character to use on the keyboard.</remarks>
    Private Sub SquareRootSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquareRootSymbolToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys("√")
    End Sub

    ''' <summary>
    ''' Makes the InsertToolStripMenuItem send the key "Squared #"
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    ''' <remarks>Used to insert squared symbol to use on the keyboard.</remarks>
    Private Sub SquaredSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquaredSymbolToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys(" " & Chr(178))
    End Sub

    ''' <summary>
    ''' Makes the InsertToolStripMenuItem send the key "Cubed #"
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    ''' <remarks>Used to insert cubed symbol to use on the keyboard.</remarks>
    Private Sub CubedSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CubedSymbolToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys(" " & Chr(179))
    End Sub

    ''' <summary>
    ''' Makes the InsertToolStripMenuItem send the key "+/- #"
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The Event Args</param>
    ''' <remarks>Used to insert plusminus symbol to use on the keyboard.</remarks>
    Private Sub PlusMinusSignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlusMinusSignToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys(Chr(177))
    End Sub

#End Region

#Region "Help Menu Actions"

    ''' <summary>
    ''' Shows the AboutBox.
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Call AboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens up the help file
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub StudyFlashCardsHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudyFlashCardsHelpToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Main Form", False))
    End Sub

    ''' <summary>
    ''' Opens up the help file on the tutorials
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub TutorialsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TutorialsToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "Tutorials", False))
    End Sub

#End Region

    ''' <summary>
    ''' Opens up the Check Spell Form to Check the Spelling of the Set
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub CheckSpellingOfTheSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSpellingOfTheSetToolStripMenuItem.Click

        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        If CheckSpell.SpellingBackgroundWorker.IsBusy <> True Then
            Select Case Data.GetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckHide")
                Case -1
                    StatusToolStripStatusLabel.Text = "Checking the Spelling of the Set!"
                    CheckSpell.SpellingBackgroundWorker.RunWorkerAsync()
                Case 0
                    StatusToolStripStatusLabel.Text = "Checking the Spelling of the Set!"
                    CheckSpell.ShowDialog()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Opens the Discovery FlashCards Settings Form
    ''' </summary>
    ''' <param name="sender">The Sender</param>
    ''' <param name="e">The EventArgs</param>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        BSFC_Settings.ShowDialog()
    End Sub

#End Region


End Class
