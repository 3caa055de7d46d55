''' <summary>
''' Lets the user pick a set file in the current sets folder, validates it with Data.CheckFile, and
''' only on success makes it the open set by updating OpenSet and SetsPath. OK is returned even when
''' the check fails; results other than OK or Cancel return DialogResult.None.
''' </summary>
Public Class LoadSet

    Public Shared Function ShowDialog() As DialogResult
        Dim LoadDLG As New OpenFileDialog
        LoadDLG.DefaultExt = ".bsfci"
        LoadDLG.Filter = "Supported Files(*.bsfc;*.bsfci)|*.bsfc;*.bsfci|INI Set(*.bsfci)|*.bsfci"
        LoadDLG.FilterIndex = 1
        LoadDLG.InitialDirectory = AppSettings.SetsPath
        LoadDLG.FileName = AppSettings.OpenSet
        LoadDLG.Title = "Discovery FlashCards - Load Set"
        Select Case LoadDLG.ShowDialog()
            Case DialogResult.OK
                Dim result As Boolean = Data.CheckFile(LoadDLG.FileName)
                If result Then
                    AppSettings.OpenSet = IO.Path.GetFileNameWithoutExtension(LoadDLG.FileName)
                    AppSettings.SetsPath = IO.Path.GetDirectoryName(LoadDLG.FileName)
                End If
                Return DialogResult.OK
            Case DialogResult.Cancel
                Return DialogResult.Cancel
        End Select
    End Function

End Class
