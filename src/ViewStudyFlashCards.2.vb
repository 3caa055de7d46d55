' Main form of the program: it shows the cards of the open set in a grid and routes every card
' action through a handful of handlers. The grid is always refilled the same way, by binding it to
' the array that StudyFlashCardstoArray builds, and that call also refreshes the header label.
' Most handlers first commit any cell the user is still typing in, then either open a modal form
' or write InUse flags to the set's .bsfc file through Data.SetValue, and only then rebuild the
' grid. Menu items and function keys reuse the button handlers through PerformClick, so each
' action has one code path. Deleting a card never removes it from the file; it only sets that
' card's InUse value to False.
Imports TelriNia.AddTools

Public Class ViewStudyFlashCards
#Region "Event Handling"
#Region " KeyBoard Combinations"
    Private Sub ViewStudyFlashCards_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pushes a half-typed cell value into its bound card object so that it is not lost when
        ' the form closes.
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent) 'Allow you to save the current cell's value when you minimize the program (happened to me once)
    End Sub


    ''' <summary>
    ''' This runs before the focused control sees the key because the designer sets KeyPreview to
    ''' True, so the function keys work even while a grid cell has focus.
    ''' </summary>
    Private Sub ViewStudyFlashCards_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                ' F5 has no menu item; it rebuilds the array from the set and rebinds it, which
                ' drops any grid state not yet stored in the cards.
                StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
                Me.Refresh()
                e.Handled = True
            Case Keys.F1
                ' The help topic is read from the HelpTopics section of AppSettings.ini under the
                ' key "The Main Form", with "False" as the fallback value passed to GetValue.
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, AddTools.INI.GetValue(My.Application.Info.DirectoryPath + "\AppSettings.ini", "HelpTopics", "The Main Form", "False"))
                e.Handled = True
            Case Keys.F2
                ' F2, F3, F4, F6 and F7 click the matching menu items, so the shortcut and the
                ' menu run the same handler.
                SquareRootSymbolToolStripMenuItem.PerformClick()
                e.Handled = True
            Case Keys.F3
                SquaredSymbolToolStripMenuItem.PerformClick()
                e.Handled = True
            Case Keys.F4
                CubedSymbolToolStripMenuItem.PerformClick()
                e.Handled = True
            Case Keys.F6
                PlusMinusSignToolStripMenuItem.PerformClick()
                e.Handled = True
            Case Keys.F7
                CheckSpellingOfTheSetToolStripMenuItem.PerformClick()
                e.Handled = True
        End Select
    End Sub
#End Region
    Private Sub ViewStudyFlashCards_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first binding happens here; every later refresh repeats this same assignment.
        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray() 'Loads the flashcards into the augrid
        ToolTip.SetToolTip(EditGroupBox, "You can also edit directly from above, just click in a box and type!")
        ToolTip.SetToolTip(DeleteGroupBox, "You can also delete a card by Unchecking the InUse checkbox above!")
        ToolTip.SetToolTip(CreateNewGroupBox, "You can also create a card by checking the InUse checkbox and editing the details of the card above!")
    End Sub
    ''' <summary>
    ''' No return type is declared, so the result is typed Object; the DataGridView can still bind
    ''' to it because an array is an IList, and it builds its columns from the card's public
    ''' properties.
    ''' </summary>
    Public Function StudyFlashCardstoArray()
        ' The upper bound is the count minus one, so a set with 0 cards gives Cards(-1), an empty
        ' array, and the loop below does not run.
        Dim Cards(Data.NumberCards("OpenSet") - 1) As DiscoveryFlashCard
        Dim i As Integer
        For i = 0 To Data.NumberCards("OpenSet") - 1 'Loop the contents of the function for each card in the set
            ' Array slot i holds card number i + 1, so grid row 0 is card 1, matching the 1-based
            ' numbers that users type into the Edit and Delete boxes.
            Cards(i) = New DiscoveryFlashCard(i + 1)
        Next
        ' Rebuilding the grid always refreshes this label too, so it follows a set change made in
        ' LoadSet, CreateNewSet or ModifySet.
        StudyFlashCardsLabel.Text = "Open Set: '" & AppSettings.SetsPath & "\" & AppSettings.OpenSet & "'" 'Changes the label at the top, with the latest set
        Return Cards
    End Function

    Private Sub CreateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateButton.Click
        ' The edit is committed before the dialog opens because the rebind that follows replaces
        ' the data source, and a pending cell value would otherwise be lost.
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        CreateStudyFlashCardForm.ShowDialog() 'Show the form so that the user can create a flashcard
        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray() 'save and reload all the flashcards in the set
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Try
            ' The assignment converts the text implicitly, so empty or non-numeric text throws the
            ' InvalidCastException caught below, and a decimal such as "2.6" is rounded to 3.
            Dim index As Integer = DeleteTextBox.Text 'Insures that the # is a integer
            ' The valid range is 1 to the card count inclusive; for example, with 10 cards, 0 and
            ' 11 both go to the Else branch. And evaluates both sides, so the count is read even
            ' when index is below 1.
            If index >= 1 And index <= Data.NumberCards("OpenSet") Then 'If the card # is greater than or the same as the one in the set it continues to run
                ' Only the card's InUse key in section "Card" & index of the open set's .bsfc file
                ' changes; the card data stays in the file.
                Data.SetValue(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "Card" & index, "InUse", False) 'Set the inuse to false and hide it from the user, in reality the card still exists on the comp
                StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray() 'save and reload all the flashcards in the set
            Else 'If the card # is not in the set it means that it has a greater index than the number of cards
                MsgBox("Error, you must enter a valid # between 1 and " & Data.NumberCards("OpenSet") & " inclusively. No Text is allowed.", MsgBoxStyle.Exclamation, "Discovery FlashCards: Non-valid Card Number")
            End If
        Catch invalidcastexception As InvalidCastException 'This is if the user entered plain text so no Int can be made and an exception is thrown
            ' This gives the same message as the out-of-range branch, so the user sees one error
            ' for both text and bad numbers.
            MsgBox("Error, you must enter a valid # between 1 and " & Data.NumberCards("OpenSet") & " inclusively. No Text is allowed.", MsgBoxStyle.Exclamation, "Non-valid Card Number")
        End Try
    End Sub

    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Try
            ' This conversion uses the same rules as in DeleteButton_Click, and a bad value ends
            ' up in the Catch below.
            Dim index As Integer = EditTextBox.Text 'insures that the # is an integer
            If index >= 1 And index <= Data.NumberCards("OpenSet") Then 'If the card # is greater than or the same as the one in the set it continues to run
                ' The card is loaded by its 1-based number, the same numbering the grid uses.
                Dim TemporyCard As New DiscoveryFlashCard(index) 'Grabs the card at the specified index and creates a temporary variable to edit the flashcard with
                ' InUse is compared as the string "False"; for a hidden card the edit becomes a
                ' plain create, and the hidden card stays untouched.
                If TemporyCard.InUse = "False" Then 'If the card isn't in use then it calls the CreateStudyCardsForm to create it, as follows below
                    CreateStudyFlashCardForm.ShowDialog()
                    StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
                    Exit Sub 'Ends the Sub
                End If
                ' The original card is hidden while the create form is open, with its front, back
                ' and extra info pre-filled in that form's text boxes.
                TemporyCard.InUse = "False" 'Makes the card hidden from the user
                CreateStudyFlashCardForm.CardFrontTextBox.Text = TemporyCard.Front 'reassigns everything to the form textboxes
                CreateStudyFlashCardForm.CardBackTextbox.Text = TemporyCard.Back
                CreateStudyFlashCardForm.CardInfoTextbox.Text = TemporyCard.AdditionalInfo
                ' Only Cancel restores the card; any other dialog result leaves the original
                ' marked not in use.
                If CreateStudyFlashCardForm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    TemporyCard.InUse = "True" 'if the user cancels the dialog then the temporary card becomes in use once again
                End If
            Else 'If the card # is not in the set it means that it has a greater index than the number of cards
                MsgBox("Error, you must enter a valid # between 1 and " & Data.NumberCards("OpenSet") & " inclusively. No Text is allowed.", MsgBoxStyle.Exclamation, "Discovery FlashCards: Non-valid Card Number")
            End If
            ' The grid is rebuilt after both the edit and the error branches, so it always shows
            ' the file's current state.
            StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
        Catch invalidcastexception As InvalidCastException 'This is if the user entered plain text so no Int can be made and an exception is thrown
            MsgBox("Error, you must enter a valid # between 1 and " & Data.NumberCards("OpenSet") & " inclusively. No Text is allowed.", MsgBoxStyle.Exclamation, "Discovery FlashCards: Non-valid Card Number")
        End Try
    End Sub

    Private Sub TestButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestButton.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        ' The main form is hidden while the test runs; ShowDialog blocks, so the Show call below
        ' runs only after the Test form closes.
        Me.Hide() 'Hides the form
        Test.ShowDialog() 'Shows the form to test/study the set of flashcards
        Me.Show() 'brings it back after the testing is completed
    End Sub

    Private Sub DeleteAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllButton.Click
        ' The loop below runs only on Yes, but the grid is rebuilt either way.
        Dim ConfirmDelete As MsgBoxResult = MsgBox("Are you sure that you want to delete all of the Discovery FlashCards?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) 'Asks if they are sure that they want to delete the set
        If ConfirmDelete = MsgBoxResult.Yes Then 'Loops throughout the entire list and sets all of the cards in the set to not shown, yet the computer does still keep the flashcards
            For i As Integer = 1 To Data.NumberCards("OpenSet") 'Loops throughout the entire list of flash cards
                ' Every card from 1 to the count is flagged as not in use, including cards already
                ' hidden; the data of each card stays in the file.
                Data.SetValue(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "Card" & i, "InUse", CStr(False)) 'Changes all of the cards in the ini file to not in use
            Next
        End If
        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray() 'Reload the set
    End Sub
#Region "Other Events"
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        ' InputBox returns an empty string on Cancel, so cancelling leads to the invalid-number
        ' message from EditButton_Click.
        EditTextBox.Text = InputBox("Enter the card # that you wish to edit.") 'Asks the user to enter the index # of the flashcard that they want to edit
        EditButton.PerformClick() 'performs the edit button click event
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        ' This works like the Edit menu: the typed text goes through DeleteButton_Click's checks,
        ' and Cancel gives the invalid-number message.
        DeleteTextBox.Text = InputBox("Enter the card # that you wish to delete.") 'Asks the user to enter the index # of the flashcard that they want to delete
        DeleteButton.PerformClick() 'performs the delete button click event
    End Sub

    Private Sub DeleteAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllToolStripMenuItem.Click
        DeleteAllButton.PerformClick() 'Performs the delete all button click event
    End Sub

    Private Sub CreateNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        CreateButton.PerformClick() 'Performs the create new flashcard button click event
    End Sub

    Private Sub TestStudyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestStudyToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        TestButton.PerformClick() 'Performs the Test/Study button event
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close() 'Close the form
    End Sub

    Private Sub LoadSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSetToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        ' LoadSet may change the open set, so the grid is rebuilt from whatever set is open after
        ' the dialog closes.
        LoadSet.ShowDialog()
        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
        Me.Refresh()
    End Sub

    Private Sub CreateNewSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewSetToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        CreateNewSet.ShowDialog() 'Shows the form to create a new set
        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
        Me.Refresh() 'reloads the set
    End Sub

    Private Sub PrintSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSetToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent) 'Saves everything
        Print.ShowDialog() 'shows the print form
    End Sub

    Private Sub ModifySetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifySetToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        ModifySet.ShowDialog()
        StudyFlashCardsDataGridView.DataSource = StudyFlashCardstoArray()
        Me.Refresh()
    End Sub

    Private Sub CreatecsvFileFromSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatecsvFileFromSetToolStripMenuItem.Click
        Dim FileERROR As Misc_Tools.ErrorState

        Dim Errormessage As MsgBoxResult
        Dim FileCreationError As Boolean = True 'Used at the end of the routine, telling if everything worked out properly or not
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)

        ' The save dialog starts in the sets folder with the set's name as the file name;
        ' DefaultExt adds ".csv" when the user types no extension.
        SaveFileDialog.InitialDirectory = AppSettings.SetsPath
        SaveFileDialog.FileName = AppSettings.OpenSet

        Dim SaveResult As DialogResult = SaveFileDialog.ShowDialog()
        If SaveResult = DialogResult.OK Then
            ' VB evaluates this from left to right, so with FileCreationError set to True it
            ' reduces to ExportToCSV(...) = True. For example, a True result gives True = True,
            ' then False, then True and goes on to the message; any other result exits.
            If Data.ExportToCSV(SaveFileDialog.FileName) = FileCreationError = False = False Then
            Else
                Exit Sub
            End If
            ' Errormessage holds the Yes or No answer to the offer to open the exported file.
            Errormessage = MsgBox("The .csv file for the set was successfully created at:" & vbCrLf & vbCrLf & SaveFileDialog.FileName & vbCrLf & vbCrLf & "Would you like to open the file?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Discovery FlashCards: File Successfully Created")
            If Errormessage = MsgBoxResult.Yes Then
                ' The file is opened with the "Open" verb, so whatever program is associated with
                ' .csv files starts maximized; if the call returns False, FileERROR is turned into
                ' the reason shown to the user.
                If Misc_Tools.ShellOpen("Open", SaveFileDialog.FileName, Me, Misc_Tools.WindowStyles.Maximized, FileERROR) = False Then ' Open an assoicated file type
                    MsgBox("The File could not be opened." & vbCrLf & vbCrLf & "Reason: " & Misc_Tools.ErrorStateToString(FileERROR), MsgBoxStyle.Exclamation, "Discovery FlashCards: Error Opening .csv File")
                End If
            End If
        End If
    End Sub

#Region "Insert Menu"

    Private Sub SquareRootSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquareRootSymbolToolStripMenuItem.Click
        ' SendKeys types into the active window; because the grid uses EditOnKeystroke, the
        ' character starts or continues editing the current cell.
        My.Computer.Keyboard.SendKeys("√")
    End Sub

    Private Sub SquaredSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquaredSymbolToolStripMenuItem.Click
        ' The squared and cubed handlers send a leading space before the character; the square
        ' root and plus-minus handlers do not.
        My.Computer.Keyboard.SendKeys(" " & Chr(178))
    End Sub

    Private Sub CubedSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CubedSymbolToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys(" " & Chr(179))
    End Sub

    Private Sub PlusMinusSignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlusMinusSignToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys(Chr(177))
    End Sub

#End Region

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        AboutBox.ShowDialog()
    End Sub

    Private Sub StudyFlashCardsHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudyFlashCardsHelpToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, AddTools.INI.GetValue(My.Application.Info.DirectoryPath + "\AppSettings.ini", "HelpTopics", "The Main Form", "False")) ' Read identified file to get the help page to go to
    End Sub


    Private Sub TutorialsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TutorialsToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, AddTools.INI.GetValue(My.Application.Info.DirectoryPath + "\AppSettings.ini", "HelpTopics", "Tutorials", "False"))
    End Sub


    Private Sub CheckSpellingOfTheSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSpellingOfTheSetToolStripMenuItem.Click
        StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
        ' If the background spelling worker is still running, the request is ignored, because
        ' calling RunWorkerAsync on a busy worker would throw.
        If CheckSpell.SpellingBackgroundWorker.IsBusy = True Then
        Else
            ' The set file's CheckHide setting chooses how to check: -1 runs the check in the
            ' background and 0 opens the CheckSpell dialog; any other value does nothing.
            Select Case Data.GetSetting(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "CheckHide")
                Case -1
                    ' The status text is set here but not reset in this method, so it stays until
                    ' other code changes it.
                    StatusToolStripStatusLabel.Text = "Checking the Spelling of the Set!"
                    CheckSpell.SpellingBackgroundWorker.RunWorkerAsync()
                Case 0
                    StatusToolStripStatusLabel.Text = "Checking the Spelling of the Set!"
                    CheckSpell.ShowDialog()
            End Select
        End If
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        BSFC_Settings.ShowDialog()
    End Sub
#End Region
#End Region
End Class
