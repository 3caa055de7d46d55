' Turns the typed card range into a temporary text copy of the open set's in-use cards and hands
' it to Notepad. Each button handler deletes the old temp file, strips spaces from the range into
' PrintRange and resets Card to 1 before calling ActiveINI, which needs both values set. ActiveINI
' reads each chosen card from the set file and writes it as a numbered section.
Imports System.ComponentModel
Imports System.IO
Imports TelriNia.AddTools

Public Class Print
    Private PrintClear As Boolean
    Private PagePrint As Integer
    Private PrintRange As String
    Private Range As String = ""
    Private Card As Integer
    ''' <summary>
    ''' F1 reaches this handler even while the text box has focus, because the form's KeyPreview is
    ''' on.
    ''' </summary>
    Private Sub Print_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\" & "AppSettings.ini", "HelpTopics", "The Print Form", "False"))
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Opens the same help topic as F1; the topic name comes from AppSettings.ini, with "False" as
    ''' the fallback value.
    ''' </summary>
    Private Sub Print_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\" & "AppSettings.ini", "HelpTopics", "The Print Form", "False"))
    End Sub
    Private Sub Print_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults to the whole set, such as "1-40" for a set of 40 cards, and the tooltip shows
        ' that upper bound.
        RangeTextBox.Text = "1-" & Data.NumberCards("OpenSet")
        ToolTip.SetToolTip(Me.RangeTextBox, "Max = " & Data.NumberCards("OpenSet"))
    End Sub
    ''' <summary>
    ''' Sections are numbered from Card, not from the source card number: with "3,7-8" and card 7
    ''' not in use, cards 3 and 8 become "Card 1" and "Card 2". Neither button passes
    ''' IncludeAddInfo, so this form writes only the front and back.
    ''' </summary>
    Public Sub ActiveINI(Optional ByRef IncludeAddInfo As Boolean = False)
        Dim RangeSplit() As String
        Dim RangeArray() As String = PrintRange.Split(","c)
        Dim RangeIndex As String
        Dim I As Integer
        Dim J As Integer

        ' The note is written before any card, so the Settings section sits at the top of the
        ' file.
        INI.SetValue(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", "Settings", "Note", "A """ & ChrW(22) & """ character is a line separator, this is due to the fact that INIs do not support multi-line values.")

        For Each RangeIndex In RangeArray
            If Not RangeIndex.Contains("-") Then
                If (Data.GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & RangeIndex, "InUse") = "True") Then
                    ' The two line breaks before each card leave a blank line between cards in the
                    ' text Notepad shows.
                    File.AppendAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", vbCrLf)
                    File.AppendAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", vbCrLf)
                    INI.SetValue(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", "Card " & Card, "Front ", " " & Data.GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & RangeIndex, "FrontText"))
                    File.AppendAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", vbCrLf)
                    INI.SetValue(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", "Card " & Card, "Back ", " " & Data.GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & RangeIndex, "BackText"))
                    If IncludeAddInfo = True Then
                        File.AppendAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", vbCrLf)
                        INI.SetValue(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", "Card " & Card, "Additional Info ", " " & Data.GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & RangeIndex, "AddInfo"))
                    End If
                    ' Card advances only for cards actually written, so skipped cards leave no gap
                    ' in the numbering.
                    Card = Card + 1
                End If
            Else
                ' The scan stops at the first entry equal to the current range, so "1-2,1-2"
                ' writes each card once per entry.
                For I = 1 To RangeArray.Length
                    If RangeArray(I - 1) = RangeIndex Then
                        RangeSplit = RangeArray(I - 1).Split("-"c)
                        ' Only the first two parts of the split are used; CInt throws on a
                        ' non-numeric bound, which the buttons report, and a reversed range such
                        ' as "5-3" runs no iterations.
                        For J = CInt(RangeSplit(0)) To CInt(RangeSplit(1))
                            If (Data.GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & J, "InUse") = "True") Then
                                File.AppendAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", vbCrLf)
                                File.AppendAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", vbCrLf)
                                INI.SetValue(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", "Card " & Card, "Front ", " " & Data.GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & J, "FrontText"))
                                File.AppendAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", vbCrLf)
                                INI.SetValue(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", "Card " & Card, "Back ", " " & Data.GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & J, "BackText"))
                                If IncludeAddInfo = True Then
                                    File.AppendAllText(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", vbCrLf)
                                    INI.SetValue(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc", "Card " & Card, "Additional Info ", " " & Data.GetValue(SetsPath & "\" & OpenSet & ".bsfc", "Card" & J, "AddInfo"))
                                End If
                                Card = Card + 1
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub
    Private Sub PrintINIButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintINIButton.Click
        ' The old output is removed first, because line breaks are appended onto whatever file
        ' already exists.
        If File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc") Then File.Delete(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc")
        PrintRange = RangeTextBox.Text.Replace(" ", "")
        Card = 1
        Try
            ActiveINI()
        Catch ex As InvalidCastException
            MsgBox("The range """ & RangeTextBox.Text & """ is not valid. Use card numbers separated by '-' and ','.", MsgBoxStyle.Exclamation, "Discovery FlashCards: Invalid Range")
            Exit Sub
        End Try
        ' Notepad's /p switch prints the file; Wait is False, so this form does not block while
        ' Notepad runs.
        Shell("NOTEPAD.EXE /p """ & My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc""", AppWinStyle.MinimizedFocus, False)
    End Sub
    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        If File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc") Then File.Delete(My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc")
        PrintRange = RangeTextBox.Text.Replace(" ", "")
        Card = 1
        Try
            ActiveINI()
        Catch ex As InvalidCastException
            MsgBox("The range """ & RangeTextBox.Text & """ is not valid. Use card numbers separated by '-' and ','.", MsgBoxStyle.Exclamation, "Discovery FlashCards: Invalid Range")
            Exit Sub
        End Try
        ' Opens the same file for viewing without waiting for Notepad to close.
        Shell("NOTEPAD.EXE """ & My.Computer.FileSystem.SpecialDirectories.Temp & "\" & OpenSet & ".bsfc""", AppWinStyle.NormalFocus, False)
    End Sub
End Class
