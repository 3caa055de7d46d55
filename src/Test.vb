' Runs a study session over the cards of the open set. Load builds an order of card positions,
' either in sequence or shuffled, and shows the first card that is in use. The learner then checks
' an answer, skips, or marks it right or wrong. Those handlers update the shared Score,
' PossibleScore and WrongNumb counters and call NextQuestion. NextQuestion advances CardNumber
' through SetArray and opens the summary once the cards run out.
Imports System.ComponentModel

Public Class Test

    ''' <summary>
    ''' Position in SetArray, not a card number, of the card now shown.
    ''' </summary>
    Dim CardNumber As Integer
    Friend Score, PossibleScore As Integer
    Friend ScorePercent As Double
    Friend SkippedNumb, WrongNumb As Integer
    Friend Randomize As Boolean
    ''' <summary>
    ''' Sized from the open set's card count when the form is created. Load replaces it with the
    ''' chosen order.
    ''' </summary>
    Friend SetArray(0 To Data.NumberCards("OpenSet") - 1) As Integer


    ''' <summary>
    ''' The help topic comes from the HelpTopics section of AppSettings.ini, with "False" as the
    ''' fallback value.
    ''' </summary>
    Private Sub Test_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, TelriNia.AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Test/Study Form", "False"))
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so these keys reach the form before the focused text box. The
    ''' F-keys match the shortcuts shown in the Insert menu text.
    ''' </summary>
    Private Sub Test_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, TelriNia.AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Test/Study Form", "False"))
                e.Handled = True
            Case Keys.F2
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
        End Select
    End Sub

    Private Sub Test_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Score = 0
        PossibleScore = 0
        CardNumber = 0
        ' Holds 0 through N-1, one entry per card position, as the unshuffled order.
        Dim SetArrayOriginal(0 To Data.NumberCards("OpenSet") - 1) As Integer
        For sa As Integer = 0 To Data.NumberCards("OpenSet") - 1 'sets up the original set array
            SetArrayOriginal(sa) = sa
        Next

        Dim Mb As MsgBoxResult = MsgBox("Do you want to Test/Study in a random order?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Discovery FlashCards: Random Test/Study")
        Select Case Mb
            Case MsgBoxResult.Yes
                Randomize = True
                ' Randomize only records the choice. The shuffle itself is done by
                ' RandomizeIntArray.
                SetArray = TelriNia.AddTools.Misc_Tools.RandomizeIntArray(SetArrayOriginal)
            Case MsgBoxResult.No
                SetArray = SetArrayOriginal
        End Select


        Try
            ' Cards are numbered from 1, hence SetArray(a) + 1. If no card at positions 0 to N-1
            ' is in use, a reaches N, which is past the array end. The resulting
            ' IndexOutOfRangeException closes the form as having no cards.
            For a As Integer = 0 To Data.NumberCards("OpenSet")
                Dim SetCards As New DiscoveryFlashCard(SetArray(a) + 1)
                ' InUse is compared as a string, so only the exact text "True" counts.
                If SetCards.InUse = "True" Then
                    CardFrontTextBox.Text = SetCards.Front
                    CardBackTextbox.Text = SetCards.Back
                    CardNumber = a
                    Exit For
                End If
            Next

        Catch ex As IndexOutOfRangeException
            ProgramEndTest()
        End Try

        ' Score / PossibleScore is floating division, so 3 of 4 gives 75 and 1 of 3 gives
        ' 33.3333333333333. With 0 of 0 the result is NaN, so the next line forces 0.
        ScorePercent = (Score / PossibleScore) * 100
        If PossibleScore = 0 Then ScorePercent = 0
        ScoreLabel.Text = "Score: " & Score & " of " & PossibleScore & ": " & ScorePercent & "%"

    End Sub
    Private Sub ProgramEndTest()
        MsgBox("There are no Discovery FlashCards to use for the Test/Study mode.")
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub Summary()
        SummaryForm.ShowDialog()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Re-enables the per-card buttons and hides the back before looking for the next in-use card
    ''' after the current position.
    ''' </summary>
    Private Sub NextQuestion()

        SkipButton.Enabled = True
        CheckAnsButton.Enabled = True
        BackofCardGroupBox.Visible = False
        ' Starting the scan one past the shown card keeps the same card from showing again.
        CardNumber += 1
        Try
            For a As Integer = CardNumber To Data.NumberCards("OpenSet")
                Dim SetCards As New DiscoveryFlashCard(SetArray(a) + 1)
                If SetCards.InUse = "True" Then
                    CardFrontTextBox.Text = SetCards.Front
                    CardBackTextbox.Text = SetCards.Back
                    CardNumber = a
                    Exit For
                End If
            Next

        Catch ex As IndexOutOfRangeException
            ScorePercent = (Score / PossibleScore) * 100
            If PossibleScore = 0 Then ScorePercent = 0
            ScoreLabel.Text = "Score: " & Score & " of " & PossibleScore & ": " & ScorePercent & "%"
            Me.Refresh()
            Summary()
        End Try
        ' These lines also run after Summary has closed the form.
        AnswerTextBox.Text = ""
        ScorePercent = (Score / PossibleScore) * 100
        If PossibleScore = 0 Then ScorePercent = 0
        ScoreLabel.Text = "Score: " & Score & " of " & PossibleScore & ": " & ScorePercent & "%"
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' In exact mode the answer is scored at once. Case is ignored, but spacing and everything else
    ''' must match. Otherwise scoring waits for the Correct or Wrong button.
    ''' </summary>
    Private Sub CheckAnsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAnsButton.Click
        CheckAnsButton.Enabled = False
        SkipButton.Enabled = False
        BackofCardGroupBox.Visible = True
        If ExactAnsCheckBox.Checked = False Then
            CorrectButton.Visible = True
            WrongButton.Visible = True
        Else
            NextButton.Visible = True
            If AnswerTextBox.Text.ToLower = CardBackTextbox.Text.ToLower Then
                Score += 1
                PossibleScore += 1
            Else
                PossibleScore += 1
                WrongNumb += 1
                SwitchCorrectButton.Visible = True
            End If
        End If
        ' Recomputed here because exact mode has just changed the counts.
        ScorePercent = (Score / PossibleScore) * 100
        If PossibleScore = 0 Then ScorePercent = 0
        ScoreLabel.Text = "Score: " & Score & " of " & PossibleScore & ": " & ScorePercent & "%"
        Me.Refresh()
    End Sub

    Private Sub WrongButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WrongButton.Click
        ' Scores a self-marked wrong answer. The card counts toward the total but adds nothing to
        ' Score.
        PossibleScore += 1
        WrongNumb += 1
        CorrectButton.Visible = False
        WrongButton.Visible = False
        NextQuestion()
    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        SwitchCorrectButton.Visible = False
        NextButton.Visible = False
        NextQuestion()

    End Sub

    ''' <summary>
    ''' Scores a self-marked correct answer, adding to both Score and PossibleScore.
    ''' </summary>
    Private Sub CorrectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CorrectButton.Click
        Score += 1
        PossibleScore += 1
        CorrectButton.Visible = False
        WrongButton.Visible = False
        NextQuestion()
    End Sub

    ''' <summary>
    ''' PossibleScore and WrongNumb were already counted in exact mode, so only Score rises and the
    ''' wrong count is taken back.
    ''' </summary>
    Private Sub SwitchCorrectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchCorrectButton.Click
        SwitchCorrectButton.Visible = False
        NextButton.Visible = False
        Score += 1
        WrongNumb -= 1
        NextQuestion()
    End Sub

    ''' <summary>
    ''' A skip reveals the back but leaves PossibleScore unchanged, so skipped cards do not lower
    ''' the percentage.
    ''' </summary>
    Private Sub SkipButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkipButton.Click
        SkippedNumb += 1
        SkipButton.Enabled = False
        CheckAnsButton.Enabled = False
        BackofCardGroupBox.Visible = True
        NextButton.Visible = True
        Me.Refresh()
    End Sub

    Private Sub SquareRootSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquareRootSymbolToolStripMenuItem.Click
        ' SendKeys types into whichever control has focus, normally AnswerTextBox.
        My.Computer.Keyboard.SendKeys("√")
    End Sub

    Private Sub SquaredSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquaredSymbolToolStripMenuItem.Click
        ' Sends a space followed by the character with code 178, as typed input.
        My.Computer.Keyboard.SendKeys(" " & Chr(178))
    End Sub

    Private Sub CubedSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CubedSymbolToolStripMenuItem.Click
        ' Sends a space followed by the character with code 179, as typed input.
        My.Computer.Keyboard.SendKeys(" " & Chr(179))
    End Sub


    Private Sub PlusMinusSignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlusMinusSignToolStripMenuItem.Click
        ' Sends the character with code 177, as typed input.
        My.Computer.Keyboard.SendKeys(Chr(177))
    End Sub

    Private Sub StudyFlashCardsHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudyFlashCardsHelpToolStripMenuItem.Click
        ' This is the same help call as F1 and the title-bar help button.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, TelriNia.AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Test/Study Form", "False"))
    End Sub

End Class
