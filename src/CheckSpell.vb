' Spell-checks the text of flashcards in the open set by passing each chosen field through a
' hidden Word instance and writing the corrected text back to the set file. The dialog's check
' boxes are saved into the set file on confirm, and the background worker reads them back from
' there, so the file is what carries the choices from the form to the worker. CheckSpellingOfSet
' creates the shared WordApp, calls CheckSpelling once per field and quits Word when done.
' CheckSpelling relies on that instance already existing. When the worker ends, the main form's
' grid and status label are refreshed on the UI thread.
Imports TelriNia.AddTools

Imports System.ComponentModel


Public Class CheckSpell

    ''' <summary>
    ''' Shared Word instance, created at the start of CheckSpellingOfSet and quit in its Finally
    ''' block; CheckSpelling can use it only between those two points.
    ''' </summary>
    Private Shared WordApp As Microsoft.Office.Interop.Word.Application
    ''' <summary>
    ''' Missing.Value tells Word interop to use the default for an optional argument.
    ''' </summary>
    Private Shared emptyItem As Object = System.Reflection.Missing.Value
    Private Shared oNothing As Object = Nothing
    Private Shared oTrue As Object = True
    Private Shared oFalse As Object = False
    Private Shared oAlwaysSuggest As Object = True
    Private Shared oIgnoreUpperCase As Object = False

    ''' <summary>
    ''' Returns the text as it stands after Word's spelling dialog, or an empty string for empty
    ''' input without touching Word. Each call opens a fresh blank document and closes it unsaved,
    ''' so no text carries over between fields.
    ''' </summary>
    Public Shared Function CheckSpelling(ByVal CheckText As String) As String
        If CheckText.Length > 0 Then
            Dim CheckDoc As Microsoft.Office.Interop.Word.Document
            CheckDoc = WordApp.Documents.Add()
            Dim T As Object
            Dim S As String

            CheckDoc.Words.First.InsertBefore(CheckText)

            ' Shows Word's spelling check over the inserted text, and the user's corrections
            ' change the document in place. Uppercase words are checked and suggestions are always
            ' offered.
            CheckDoc.CheckSpelling(oNothing, oIgnoreUpperCase, oAlwaysSuggest, oNothing, oNothing, oNothing, oNothing, oNothing, oNothing, oNothing, oNothing, oNothing)

            WordApp.Visible = False
            WordApp.ShowWindowsInTaskbar = False

            T = 0
            ' Word ends every document with a paragraph mark, which is dropped here: for "cat" the
            ' Count is 4, so E is 3 and Range(0, 3) returns "cat".
            Dim E As Object = CheckDoc.Characters.Count - 1
            S = CheckDoc.Range(T, E).Text

            ' False for SaveChanges discards the scratch document.
            CheckDoc.Close(oFalse, emptyItem, emptyItem)

            Return S
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' The options are written to the set file before the worker starts because DoWork reads them
    ''' back from that file, not from the check boxes. CInt turns each Boolean into -1 or 0.
    ''' </summary>
    Private Sub CheckSpellingButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSpellingButton.Click
        SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckFront", CInt(FrontOfCardCheckBox.Checked))
        SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckBack", CInt(BackOfCardCheckBox.Checked))
        SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckAddInfo", CInt(AddInfoOfCardCheckBox.Checked))
        SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckInUse", CInt(OnlyInUseCardsCheckBox.Checked))

        SetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckHide", CInt(DoNotShowAgainCheckBox.Checked))

        Me.Hide()

        ' The main form is changed here, on its own thread, and not from the worker.
        ViewStudyFlashCards.StatusToolStripStatusLabel.Text = "Checking the Spelling of the Set!"
        ViewStudyFlashCards.Refresh()

        ' The check runs off the UI thread, and RunWorkerCompleted takes over when it finishes.
        SpellingBackgroundWorker.RunWorkerAsync()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub CheckSpell_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help topic name comes from AppSettings.ini, with "False" as the fallback value.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Check Spelling Form", "False"))
    End Sub

    Private Sub CheckSpell_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "The Check Spelling Form", "False"))
                ' Marks F1 as handled so the key is not processed further.
                e.Handled = True
        End Select
    End Sub

    Private Sub CheckSpell_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the choices last saved for this set.
        FrontOfCardCheckBox.Checked = GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckFront")
        BackOfCardCheckBox.Checked = GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckBack")
        AddInfoOfCardCheckBox.Checked = GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckAddInfo")
        OnlyInUseCardsCheckBox.Checked = GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckInUse")
    End Sub

    ''' <summary>
    ''' Walks cards 1 to NumberCards("OpenSet") and, for each selected field, replaces the stored
    ''' text with the result of CheckSpelling. With OnlyInUse set, cards whose InUse value is false
    ''' are skipped entirely.
    ''' </summary>
    Public Shared Sub CheckSpellingOfSet(ByVal FrontOfCard As Boolean, ByVal BackOfCard As Boolean, ByVal AddInfoOfCard As Boolean, ByVal OnlyInUse As Boolean)
        WordApp = New Microsoft.Office.Interop.Word.Application()

        WordApp.Visible = False
        WordApp.ShowWindowsInTaskbar = False

        Try
            For CountCard As Integer = 1 To NumberCards("OpenSet")
                If OnlyInUse = True Then
                    If CBool(GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "InUse")) = True Then
                        If FrontOfCard = True Then _
                        SetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "FrontText", CheckSpelling(GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "FrontText")))
                        If BackOfCard = True Then _
                        SetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "BackText", CheckSpelling(GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "BackText")))
                        If AddInfoOfCard = True Then _
                        SetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "AddInfo", CheckSpelling(GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "AddInfo")))
                    End If
                Else
                    If FrontOfCard = True Then _
                    SetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "FrontText", CheckSpelling(GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "FrontText")))
                    If BackOfCard = True Then _
                    SetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "BackText", CheckSpelling(GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "BackText")))
                    If AddInfoOfCard = True Then _
                    SetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "AddInfo", CheckSpelling(GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & CountCard, "AddInfo")))
                End If
            Next CountCard

            MsgBox("The Spelling Check is complete!", MsgBoxStyle.Information, "Discovery FlashCards: Spell Check Complete")
        Catch ex As System.Runtime.InteropServices.COMException
            MsgBox("There was an error while checking the spelling of the set." & vbNewLine & vbNewLine _
            & "Please insure that Microsoft Word 2003 or 2007 is installed and try again." & vbNewLine & vbNewLine _
            & "Other versions of Microsoft Office aren't supported yet." & vbNewLine & vbNewLine _
            & "If Microsoft Word 2003 or 2007 is installed and this error persists please notify TelriNia.", _
            MsgBoxStyle.Exclamation, "Discovery FlashCards: Error Checking Spelling")
            Throw New BSFCException("Handled Exception", ex)
        Finally
            ' Runs on success and on any exception, so the hidden Word process is quit without
            ' saving and does not stay open.
            WordApp.Quit(oFalse, emptyItem, emptyItem)
        End Try

    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelExitButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread; the four flags are reread from the set file as the Check button
    ''' saved them.
    ''' </summary>
    Private Sub SpellingBackgroundWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SpellingBackgroundWorker.DoWork
        CheckSpellingOfSet(GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckFront"), _
        GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckBack"), GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckAddInfo"), _
        GetSetting(SetsPath & "\" & OpenSet & ".bsfc", "CheckInUse"))
    End Sub

    Private Sub SpellingBackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SpellingBackgroundWorker.RunWorkerCompleted
        ' Runs on the UI thread after the worker ends, whether or not it failed; the grid is
        ' rebuilt from the set because card texts may have changed.
        ViewStudyFlashCards.StudyFlashCardsDataGridView.DataSource = ViewStudyFlashCards.StudyFlashCardstoArray()
        ViewStudyFlashCards.StatusToolStripStatusLabel.Text = "Ready"
        ViewStudyFlashCards.Refresh()
        ' An error in DoWork arrives here, and the program's error handler logs and shows it.
        If e.Error IsNot Nothing Then My.MyApplication.MyApplication_UnhandledException(Me, New ApplicationServices.UnhandledExceptionEventArgs(False, e.Error))
    End Sub

End Class
