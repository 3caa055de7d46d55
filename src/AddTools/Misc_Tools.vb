' Shared helpers for opening a file or address through the system shell with a result code,
' checking and stripping the characters Path rejects in names and paths, splitting a path at its
' last separator, and shuffling an integer array. ShellOpen does the opening. ShellExecute wraps
' it in a Win32-style integer result, and ErrorStateToString turns the ErrorState it reports into
' a message. The character checks use Path's invalid-character lists, which differ between
' platforms.
Imports System.ComponentModel
Imports System.IO

Namespace Global.TelriNia.AddTools

    Public Enum INT_32 As Integer
        Minus_One = -1
        Zero = 0
        One = 1
    End Enum

    Public Class Misc_Tools

        Public Const SW_SHOWNORMAL As Integer = 1

        ''' <summary>
        ''' The values match the Win32 SW_HIDE, SW_SHOWNORMAL, SW_SHOWMINIMIZED and SW_SHOWMAXIMIZED
        ''' numbers, which lets ShellExecute cast its ShowCommand straight to this enum.
        ''' </summary>
        Public Enum WindowStyles
            Hide = 0
            ShowNormal = 1
            ShowMinimized = 2
            ShowMaximized = 3
        End Enum

        Public Enum ErrorState
            Success
            FileNotFound
            AccessDenied
            NoAssociation
            UnknownError
        End Enum

        Public Shared Function ErrorStateToString(ByVal State As ErrorState) As String
            Select Case State
                Case ErrorState.Success : Return "The file was opened."
                Case ErrorState.FileNotFound : Return "The file was not found."
                Case ErrorState.AccessDenied : Return "Access to the file was denied."
                Case ErrorState.NoAssociation : Return "No program is associated with this kind of file."
                ' Covers UnknownError and any number not defined in ErrorState.
                Case Else : Return "An unknown error occurred."
            End Select
        End Function

        ''' <summary>
        ''' Opens the file or address with the program the system has for it. Returns True when a
        ''' program was started; ErrorState tells why not.
        ''' </summary>
        Public Shared Function ShellOpen(ByVal Verb As String, ByVal FilePath As String, ByVal Owner As Object, ByVal Style As WindowStyles, ByRef State As ErrorState) As Boolean
            ' Text containing "://" is taken as an address and passed on unchecked. Anything else
            ' must be an existing file, or FileNotFound is reported before the shell is tried.
            If Not FilePath.Contains("://") AndAlso Not File.Exists(FilePath) Then
                State = ErrorState.FileNotFound
                Return False
            End If
            Dim info As New ProcessStartInfo(FilePath)
            ' UseShellExecute is needed for Verb to apply and for a document or URL to open in its
            ' associated program rather than being run as an executable.
            info.UseShellExecute = True
            info.Verb = Verb
            ' ShowNormal, and any value outside these four, leaves WindowStyle at its default,
            ' Normal.
            If Style = WindowStyles.Hide Then info.WindowStyle = ProcessWindowStyle.Hidden
            If Style = WindowStyles.ShowMinimized Then info.WindowStyle = ProcessWindowStyle.Minimized
            If Style = WindowStyles.ShowMaximized Then info.WindowStyle = ProcessWindowStyle.Maximized
            Try
                Process.Start(info)
                State = ErrorState.Success
                Return True
            Catch ex As UnauthorizedAccessException
                State = ErrorState.AccessDenied
            Catch ex As Win32Exception
                ' Every Win32Exception from the start is reported as NoAssociation.
                State = ErrorState.NoAssociation
            Catch ex As Exception
                State = ErrorState.UnknownError
            End Try
            Return False
        End Function

        ''' <summary>
        ''' Works as the shell's ShellExecute: returns a value above 32 on success, 2 when no program
        ''' could open the file.
        ''' </summary>
        Public Shared Function ShellExecute(ByVal Handle As IntPtr, ByVal Operation As String, ByVal FilePath As String, ByVal Parameters As Object, ByVal Directory As Object, ByVal ShowCommand As Integer) As Integer
            Dim state As ErrorState
            ' 33 is the smallest value that ShellExecute callers treat as success. Every failure,
            ' access denied included, comes back as 2.
            If ShellOpen(Operation, FilePath, Nothing, CType(ShowCommand, WindowStyles), state) Then Return 33
            Return 2
        End Function

        Public Shared Function FileNameHasInvalidChars(ByVal FileName As String) As Boolean
            Return FileName.IndexOfAny(Path.GetInvalidFileNameChars) >= 0
        End Function

        Public Shared Function FileNameWithoutInvalidChars(ByVal FileName As String) As String
            ' Example: "a/b.txt" becomes "ab.txt", since "/" is invalid in file names on both
            ' Windows and Unix.
            For Each c As Char In Path.GetInvalidFileNameChars
                FileName = FileName.Replace(c, "")
            Next
            Return FileName
        End Function

        Public Shared Function PathHasInvalidChars(ByVal FilePath As String) As Boolean
            Return FilePath.IndexOfAny(Path.GetInvalidPathChars) >= 0
        End Function

        Public Shared Function PathWithoutInvalidChars(ByVal FilePath As String) As String
            For Each c As Char In Path.GetInvalidPathChars
                FilePath = FilePath.Replace(c, "")
            Next
            Return FilePath
        End Function

        ''' <summary>
        ''' Splits "C:\Sets\Verbs" into the folder "C:\Sets" and the name "Verbs".
        ''' </summary>
        Public Shared Sub SeperatePathFromFileName(ByVal FilePath As String, ByRef FolderPath As String, ByRef FileName As String)
            ' Trace: "C:\Sets\Verbs" gives index 7, folder "C:\Sets" and name "Verbs". With no
            ' separator the index is -1, so Math.Max makes the folder "" and the name is the whole
            ' text. A trailing separator gives the name "".
            Dim index As Integer = FilePath.LastIndexOfAny(New Char() {"\"c, "/"c})
            FolderPath = FilePath.Substring(0, Math.Max(index, 0))
            FileName = FilePath.Substring(index + 1)
        End Sub

        ''' <summary>
        ''' Returns a shuffled copy of the array.
        ''' </summary>
        Public Shared Function RandomizeIntArray(ByVal Values() As Integer) As Integer()
            ' This is a Fisher–Yates shuffle on a clone, so the caller's array is unchanged. Each
            ' pass swaps position i with a random j from 0 to i inclusive, which gives every order
            ' equal odds. An array of zero or one element comes back as a plain copy.
            Dim result() As Integer = CType(Values.Clone, Integer())
            Dim random As New Random
            For i As Integer = result.Length - 1 To 1 Step -1
                Dim j As Integer = random.Next(i + 1)
                Dim temp As Integer = result(i)
                result(i) = result(j)
                result(j) = temp
            Next
            Return result
        End Function

    End Class

End Namespace
