' Runs a test session over the open set's cards. On load it builds an order of card positions,
' plain or shuffled, and shows the first card marked in use. Each answer goes through Check
' Answer, then either self-grading with Correct/Wrong or an exact case-insensitive match with Next
' or Switch to Correct. Every path ends in NextQuestion, which moves CardNumber forward to the
' next in-use card. Score, PossibleScore and the tallies are shared by these handlers and written
' to the score label after each step. Running past the last position raises
' IndexOutOfRangeException, which ends the session: with a message on load, or with the summary
' dialog later.
Option Strict On
Imports TelriNia.AddTools

Public Class Test
    Private CardNumber As Integer 'position in SetArray
    Friend Score As Integer    'The score
    Friend PossibleScore As Integer    'Running Possible Score; wrong answers will add to it.
    Friend ScorePercent As Double    'Score/Possible Score*100
    Friend SkippedNumb As Integer
    Friend WrongNumb As Integer
    Friend Randomize As Boolean 'if the random order is used
    ''' <summary>
    ''' Sized from the open set's card count when the form is created; Test_Load replaces it with
    ''' the straight or shuffled order, so each entry is a zero-based card position.
    ''' </summary>
    Friend SetArray(0 To NumberCards("OpenSet") - 1) As Integer 'FlashCards being used, should be same as card Indexes

    Private Sub Test_HelpButtonClicked(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/" & "Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Test/Study Form", "False"))
    End Sub

    ''' <summary>
    ''' The designer sets KeyPreview, so these keys reach the form even while the answer box has
    ''' focus; F2 to F6 reuse the Insert menu handlers through PerformClick, and e.Handled stops the
    ''' key from going on to the control.
    ''' </summary>
    Private Sub Test_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/" & "Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Test/Study Form", "False"))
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

    Private Sub Test_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim X, Y As Integer  'FlashCard counters..
        Dim StraightSetArray(0 To NumberCards("OpenSet") - 1) As Integer 'The FlashCards order of appearence if not randomized

        Score = 0
        PossibleScore = 0

        CardNumber = 0

        'Fills the StraightSetArray with numbers, if it is not random then it is the Set Array
        For X = 0 To NumberCards("OpenSet") - 1
            StraightSetArray(X) = X
        Next

        ' Only Yes sets Randomize; No leaves the identity order, so for four cards SetArray
        ' becomes {0,1,2,3}.
        Select Case MsgBox("Do you want to Test/Study in a random order?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Discovery FlashCards: Random Test/Study")
            Case MsgBoxResult.Yes
                Randomize = True
                SetArray = CType(Misc_Tools.RandomizeIntArray(StraightSetArray), Integer())
            Case MsgBoxResult.No
                SetArray = StraightSetArray
        End Select

        Try
            ' The bound runs one past the last index. When no card is in use, the loop reaches
            ' SetArray(count), throws IndexOutOfRangeException, and ProgramEndTest cancels the
            ' form; with zero cards the very first access throws.
            For Y = 0 To NumberCards("OpenSet")
                'Is the card in the set in order and in use?
                Dim TestCard As New DiscoveryFlashCard(SetArray(Y) + 1)
                If TestCard.InUse = CBool("True") Then
                    CardFrontTextBox.Text = TestCard.Front
                    CardBackTextbox.Text = TestCard.Back
                    CardNumber = Y
                    Exit For
                End If
            Next Y
        Catch ti As IndexOutOfRangeException
            ProgramEndTest()
        End Try

        ' With PossibleScore 0 the Double division gives NaN rather than an error, and the next
        ' line replaces it with 0; 3 of 4 gives 75.
        ScorePercent = Score / PossibleScore * 100
        If PossibleScore = 0 Then ScorePercent = 0

        ScoreLabel.Text = "Score: " & Score & " of " & PossibleScore & ": " & ScorePercent & "%"

    End Sub

    'if there are no Discovery FlashCards to display
    Private Sub ProgramEndTest()
        MsgBox("There are no Discovery FlashCards to use for the Test/Study mode.")
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Reached only from NextQuestion once the order is used up; the caller sees OK here, unlike
    ''' Cancel from ProgramEndTest.
    ''' </summary>
    Private Sub Summary()
        SummaryForm.ShowDialog()
        DialogResult = DialogResult.OK 'closes form
        Close()
    End Sub

    'Next card procedures
    Private Sub NextQuestion()
        ' Re-enables the buttons that Check Answer and Skip disable, and hides the back again
        ' before the next front appears.
        SkipButton.Enabled = True
        CheckAnsButton.Enabled = True
        BackofCardGroupBox.Visible = False
        CardNumber = CardNumber + 1

        Try
            Dim Z As Integer
            ' Starts one past the current card and passes over cards not in use; leaving the range
            ' throws and the catch shows the summary. After Summary returns, execution still
            ' continues below the Try, clearing the answer box and redrawing the label.
            For Z = CardNumber To NumberCards("OpenSet")
                Dim TestCard As New DiscoveryFlashCard(SetArray(Z) + 1)
                If TestCard.InUse = CBool("True") Then
                    CardFrontTextBox.Text = TestCard.Front
                    CardBackTextbox.Text = TestCard.Back
                    CardNumber = Z
                    Exit For
                End If
            Next Z

        Catch ti As IndexOutOfRangeException
            ScorePercent = Score / PossibleScore * 100
            If PossibleScore = 0 Then ScorePercent = 0
            ScoreLabel.Text = "Score: " & Score & " of " & PossibleScore & ": " & ScorePercent & "%"
            Me.Refresh()
            Summary()
        End Try

        AnswerTextBox.Text = ""

        ScorePercent = Score / PossibleScore * 100
        If PossibleScore = 0 Then ScorePercent = 0
        ScoreLabel.Text = "Score: " & Score & " of " & PossibleScore & ": " & ScorePercent & "%"
        Me.Refresh()
    End Sub

    Private Sub CheckAnsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAnsButton.Click
        CheckAnsButton.Enabled = False
        BackofCardGroupBox.Visible = True

        ' Unchecked means self-grading: the back is shown and Correct or Wrong does the scoring.
        ' Checked scores at once by comparing the whole text without case, so "Paris" matches
        ' "paris" but not "Paris " with a trailing space.
        If ExactAnsCheckBox.Checked = False Then
            CorrectButton.Visible = True
            WrongButton.Visible = True
        Else
            NextButton.Visible = True
            If AnswerTextBox.Text.ToLower = CardBackTextbox.Text.ToLower Then
                Score = Score + 1
                PossibleScore = PossibleScore + 1
            Else
                PossibleScore = PossibleScore + 1
                WrongNumb = WrongNumb + 1
                ' The wrong answer is already counted in PossibleScore here, so the override
                ' button only has to move one point.
                SwitchCorrectButton.Visible = True
            End If
        End If

        ScorePercent = Score / PossibleScore * 100
        If PossibleScore = 0 Then ScorePercent = 0
        ScoreLabel.Text = "Score: " & Score & " of " & PossibleScore & ": " & ScorePercent & "%"
        Me.Refresh()
    End Sub

    Private Sub WrongButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WrongButton.Click
        PossibleScore = PossibleScore + 1
        WrongNumb = WrongNumb + 1
        CorrectButton.Visible = False
        WrongButton.Visible = False
        NextQuestion()
    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        SwitchCorrectButton.Visible = False
        NextButton.Visible = False
        NextQuestion()
    End Sub

    Private Sub CorrectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CorrectButton.Click
        Score = Score + 1
        PossibleScore = PossibleScore + 1
        CorrectButton.Visible = False
        WrongButton.Visible = False
        NextQuestion()
    End Sub

    ''' <summary>
    ''' PossibleScore was already raised in CheckAnsButton_Click, so only Score rises and WrongNumb
    ''' drops back, turning 2 of 3 into 3 of 3.
    ''' </summary>
    Private Sub SwitchCorrectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchCorrectButton.Click
        SwitchCorrectButton.Visible = False
        NextButton.Visible = False
        Score = Score + 1
        WrongNumb = WrongNumb - 1
        NextQuestion()
    End Sub

    ''' <summary>
    ''' Skipping shows the back and the Next button but changes neither Score nor PossibleScore, so
    ''' the percentage stays the same; NextButton_Click then hides Next and moves on.
    ''' </summary>
    Private Sub SkipButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkipButton.Click
        SkippedNumb = SkippedNumb + 1
        SkipButton.Enabled = False
        CheckAnsButton.Enabled = False
        BackofCardGroupBox.Visible = True
        NextButton.Visible = True
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Each Insert item types its character through SendKeys into whichever control has focus; the
    ''' squared and cubed items send a space first.
    ''' </summary>
    Private Sub SquareRootSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquareRootSymbolToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys("√")
    End Sub

    Private Sub SquaredSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquaredSymbolToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys(" " & Chr(178))
    End Sub

    Private Sub CubedSymbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CubedSymbolToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys(" " & Chr(179))
    End Sub

    Private Sub PlusMinusSignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlusMinusSignToolStripMenuItem.Click
        My.Computer.Keyboard.SendKeys(Chr(177))
    End Sub

    Private Sub StudyFlashCardsHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudyFlashCardsHelpToolStripMenuItem.Click
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/" & "Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Test/Study Form", "False"))
    End Sub

End Class
