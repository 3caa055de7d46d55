Imports TelriNia.AddTools

Friend Class CreateStudyFlashCardForm

    ''' <summary>
    ''' Only the first unused slot of the open set is filled. If every slot is in use, or
    ''' NumberCards is zero, no card is written, yet the result is still OK.
    ''' </summary>
    Private Sub CreateCardButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateCardButton.Click
        'Open the first available flashcard
        For i As Integer = 1 To Data.NumberCards("OpenSet")
            Dim NewCard As New DiscoveryFlashCard(i)
            If NewCard.InUse = False Then
                NewCard.Front = CardFrontTextBox.Text
                NewCard.Back = CardBackTextbox.Text
                NewCard.AdditionalInfo = CardInfoTextbox.Text
                NewCard.InUse = True
                ' Without this exit, every free slot after the first would get a copy of the same
                ' card.
                Exit For
            End If
        Next
        'Set the Dialog Result to OK
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub SquareRootSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquareRootSymbolToolStripMenuItem.Click
        'Sends a square root squiggle to the text cursor location.
        My.Computer.Keyboard.SendKeys("√")
    End Sub
    ''' <summary>
    ''' Chr maps through the system ANSI code page, so the character sent depends on that code page.
    ''' </summary>
    Private Sub SquaredSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquaredSymbolToolStripMenuItem.Click
        'Sends a numeric 2 superscripted (2-squared) to the text cursor location.
        'Note that the space is not required here but is put in to prevent Microsoft Word from changing the
        ' preceding character into a superscript.
        My.Computer.Keyboard.SendKeys(" " & Chr(178))
    End Sub
    Private Sub CubedSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CubedSymbolToolStripMenuItem.Click
        'Sends a superscripted 3 (3-cubed) to the text cursor location.
        'Note that the space is not required here but is put in to prevent Microsoft Word from changing the
        ' preceding character into a superscript.
        My.Computer.Keyboard.SendKeys(" " & Chr(179))
    End Sub
    Private Sub PlusMinusSignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlusMinusSignToolStripMenuItem.Click
        'Sends a plus/minus symbol to the text cursor location.
        My.Computer.Keyboard.SendKeys(Chr(177))
    End Sub
    ''' <summary>
    ''' The help button only shows because the minimize and maximize boxes are off. e.Cancel is left
    ''' False, so the form also enters help mode.
    ''' </summary>
    Private Sub CreateStudyFlashCardForm_HelpButtonClicked(ByVal sender As Object, _
                                                           ByVal e As System.ComponentModel.CancelEventArgs) _
                                                           Handles Me.HelpButtonClicked
        'Shows the help file
        Help.ShowHelp(Me, _
                    My.Application.Info.DirectoryPath & "/" & "Discovery FlashCards Help.chm", _
                        HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & _
                        "\AppSettings.ini", "HelpTopics", "The Create/Edit Card Form", "False"))
    End Sub
    Private Sub CreateStudyFlashCardForm_KeyDown(ByVal sender As Object, _
                                                 ByVal e As System.Windows.Forms.KeyEventArgs) _
                                                 Handles Me.KeyDown
        ' KeyPreview is set in the designer, so these keys reach the form before the focused text
        ' box.
        Select Case e.KeyCode
            Case Keys.F1
                'Shows the help file
                Help.ShowHelp(Me, _
                           My.Application.Info.DirectoryPath & "/" & "Discovery FlashCards Help.chm", _
                            HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & _
                            "\AppSettings.ini", "HelpTopics", "The Create/Edit Card Form", "False"))
                'Sets the form to handle the help event
                e.Handled = True
            ' The keys go through PerformClick so that the keys and the menu insert symbols by the
            ' same code.
            Case Keys.F2
                'Sends a square root squiggle to the text cursor location.
                SquareRootSymbolToolStripMenuItem.PerformClick()
                ' Marking the key handled keeps it from also reaching the text box.
                e.Handled = True
            Case Keys.F3
                'Sends a numeric 2 superscripted (2-squared) to the text cursor location.
                SquaredSymbolToolStripMenuItem.PerformClick()
                e.Handled = True
            Case Keys.F4
                'Sends a superscripted 3 (3-cubed) to the text cursor location.
                CubedSymbolToolStripMenuItem.PerformClick()
                e.Handled = True
            Case Keys.F6
                'Sends a plus/minus symbol to the text cursor location.
                PlusMinusSignToolStripMenuItem.PerformClick()
                e.Handled = True
        End Select
    End Sub
    Private Sub StudyFlashCardsHelpToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                           ByVal e As System.EventArgs) _
                                                           Handles StudyFlashCardsHelpToolStripMenuItem.Click
        'Shows the help file
        Help.ShowHelp(Me, _
                    My.Application.Info.DirectoryPath & "/" & "Discovery FlashCards Help.chm", _
                        HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & _
                        "\AppSettings.ini", "HelpTopics", "The Create/Edit Card Form", "False"))
    End Sub
    ''' <summary>
    ''' Selecting all of the prompt text lets the first keystroke replace it.
    ''' </summary>
    Private Sub CreateStudyFlashCardForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CardFrontTextBox.Select()
        CardFrontTextBox.SelectAll()
    End Sub
End Class
