''' <summary>
''' Shows the result of the finished test from the counts that Test leaves behind.
''' </summary>
Public Class SummaryForm

    Private Sub SummaryForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SummaryLabel.Text = "Score: " & Test.Score & " of " & Test.PossibleScore & ": " & Test.ScorePercent & "%" & vbCrLf & _
                            "Wrong: " & Test.WrongNumb & vbCrLf & _
                            "Skipped: " & Test.SkippedNumb
    End Sub

End Class
