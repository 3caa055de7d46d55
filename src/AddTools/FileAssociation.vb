Imports Microsoft.Win32

Namespace Global.TelriNia.AddTools

    ''' <summary>
    ''' One verb of a file type, such as "open", with the command it runs and the name shown for it.
    ''' </summary>
    Public Class FileAction
        Public Verb, Command, Name As String
        Public IsDefault As Boolean

        Public Sub New(ByVal Verb As String, ByVal Command As String, ByVal Name As String, ByVal IsDefault As Boolean)
            Me.Verb = Verb
            Me.Command = Command
            Me.Name = Name
            Me.IsDefault = IsDefault
        End Sub
    End Class

    ''' <summary>
    ''' Associates a file extension with a file type for the current user, under
    ''' HKEY_CURRENT_USER\Software\Classes.
    ''' </summary>
    Public Class FileAssociation

        Private Shared Function Classes() As RegistryKey
            Return Registry.CurrentUser.CreateSubKey("Software\Classes")
        End Function

        ''' <summary>
        ''' Returns the type the extension had before, "UnassociatedFileType" when it had none, or
        ''' "FileTypeAssociationFailed" when the registry could not be written.
        ''' </summary>
        Public Shared Function CreateFileAssociation(ByVal Extension As String, ByVal FileType As String, ByVal Description As String, ByVal Icon As String, ByVal Actions() As FileAction) As String
            Try
                Dim oldType As String = CStr(Classes.CreateSubKey(Extension).GetValue("", "UnassociatedFileType"))
                If oldType = "" Then oldType = "UnassociatedFileType"
                Classes.CreateSubKey(Extension).SetValue("", FileType)
                Dim typeKey As RegistryKey = Classes.CreateSubKey(FileType)
                typeKey.SetValue("", Description)
                typeKey.CreateSubKey("DefaultIcon").SetValue("", Icon)
                For Each action As FileAction In Actions
                    If action.IsDefault Then typeKey.CreateSubKey("shell").SetValue("", action.Verb)
                    typeKey.CreateSubKey("shell\" & action.Verb).SetValue("", action.Name)
                    typeKey.CreateSubKey("shell\" & action.Verb & "\command").SetValue("", action.Command)
                Next
                Return oldType
            Catch ex As Exception
                Return "FileTypeAssociationFailed"
            End Try
        End Function

        ''' <summary>
        ''' Deletes the file type and gives the extension back its old type, or deletes the
        ''' extension when OldFileType is Nothing.
        ''' </summary>
        Public Shared Sub RemoveFileAssociation(ByVal Extension As String, ByVal OldFileType As String, ByVal FileType As String)
            Classes.DeleteSubKeyTree(FileType, False)
            If OldFileType = Nothing Then
                Classes.DeleteSubKeyTree(Extension, False)
            Else
                Classes.CreateSubKey(Extension).SetValue("", OldFileType)
            End If
        End Sub

    End Class

End Namespace
