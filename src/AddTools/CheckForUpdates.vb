' Fetches an update-info INI file from a URL into a temporary file, reads the product's
' LatestVersion and DownloadURL through INI.GetValue, and compares LatestVersion with the running
' version as System.Version values. Check reports the outcome in an UpdateInfo rather than
' throwing: a download error, a parse error and any other error each set a different Reason. The
' temporary file is deleted on every path. Update then hands that result's DownloadURL to
' Misc_Tools.ShellOpen.
Imports System.IO
Imports System.Net

Namespace Global.TelriNia.AddTools

    ''' <summary>
    ''' Downloads an update-info INI file and compares the product's latest version with the
    ''' running one. The file holds one section per product:
    ''' [Product] LatestVersion=1.2.0.0, DownloadURL=address of the new version.
    ''' </summary>
    Public Class CheckForUpdates

        Public Class UpdateInfo
            Public Enum StatusData
                UpdateAvailable
                NoUpdateAvailable
                UnknownError
            End Enum

            Public Class MoreInfoData
                Public Enum ReasonData
                    None
                    XMLDownloadFailure
                    XMLParseFailure
                    UnknownFailure
                End Enum
                Public Reason As ReasonData = ReasonData.None
                Public Exception As Exception
            End Class

            ''' <summary>
            ''' Status stays UnknownError unless the comparison runs, so a download or parse failure
            ''' returns UnknownError and only Reason tells which failure it was.
            ''' </summary>
            Public Status As StatusData = StatusData.UnknownError
            Public LatestVersion As String = ""
            Public DownloadURL As String = ""
            Public MoreInfo As New MoreInfoData
        End Class

        Public Shared Function Check(ByVal URL As String, ByVal Product As String, ByVal CurrentVersion As String) As UpdateInfo
            Dim info As New UpdateInfo
            Dim infoFile As String = Path.GetTempFileName
            Try
                Try
                    Using client As New WebClient
                        client.DownloadFile(URL, infoFile)
                    End Using
                Catch ex As Exception
                    info.MoreInfo.Reason = UpdateInfo.MoreInfoData.ReasonData.XMLDownloadFailure
                    info.MoreInfo.Exception = ex
                    ' The Finally below still runs on this early return, so the temporary file is
                    ' deleted here too.
                    Return info
                End Try
                Try
                    ' A missing section or key gives "", which makes New Version throw
                    ' ArgumentException, so it is caught below as a parse failure.
                    info.LatestVersion = INI.GetValue(infoFile, Product, "LatestVersion", "")
                    info.DownloadURL = INI.GetValue(infoFile, Product, "DownloadURL", "")
                    If New Version(info.LatestVersion) > New Version(CurrentVersion) Then
                        info.Status = UpdateInfo.StatusData.UpdateAvailable
                    Else
                        info.Status = UpdateInfo.StatusData.NoUpdateAvailable
                    End If
                Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                    info.MoreInfo.Reason = UpdateInfo.MoreInfoData.ReasonData.XMLParseFailure
                    info.MoreInfo.Exception = ex
                End Try
            Catch ex As Exception
                info.Status = UpdateInfo.StatusData.UnknownError
                info.MoreInfo.Reason = UpdateInfo.MoreInfoData.ReasonData.UnknownFailure
                info.MoreInfo.Exception = ex
            Finally
                File.Delete(infoFile)
            End Try
            Return info
        End Function

        ''' <summary>
        ''' Opens the new version's download address. Returns True when it was opened, so the
        ''' caller can close the program for the update.
        ''' </summary>
        Public Shared Function Update(ByVal Info As UpdateInfo) As Boolean
            ' An empty address returns False without starting anything. ShellOpen skips its file
            ' check for text containing "://", so a web address goes straight to the shell.
            If Info.DownloadURL = "" Then Return False
            Dim state As Misc_Tools.ErrorState
            Return Misc_Tools.ShellOpen("open", Info.DownloadURL, Nothing, Misc_Tools.WindowStyles.ShowNormal, state)
        End Function

    End Class

End Namespace
