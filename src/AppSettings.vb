' Holds per-user settings in AppSettings.ini beside the executable and runs the check for program
' updates. Each setting lives in a section named after the current user name, so different users
' keep separate values. CheckUpdates gets update information from CheckForUpdates, offers to
' upgrade and exits only after a successful update. It reports each failure reason in its own way.
' Unknown failures are appended to a log file whose directory comes from the settings, with a
' temp-folder fallback.
Imports System.IO
Imports TelriNia.AddTools
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Public Class AppSettings
    ''' <summary>
    ''' Both the getter and the setter strip characters that are invalid in a file name. This keeps
    ''' a value that was typed in or hand-edited in the INI file usable as a set file name.
    ''' </summary>
    Public Shared Property OpenSet() As String
        Get
            Dim Temp As String
            Temp = INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", My.User.Name, "OpenSet", "False")
            If Misc_Tools.FileNameHasInvalidChars(Temp) Then
                Return Misc_Tools.FileNameWithoutInvalidChars(Temp)
            Else : Return Temp
            End If
        End Get
        Set(ByVal value As String)
            ' The cleaned value is what gets stored, so later reads already match it.
            If Misc_Tools.FileNameHasInvalidChars(value) Then
                INI.SetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", My.User.Name, "OpenSet", Misc_Tools.FileNameWithoutInvalidChars(value))
            Else
                INI.SetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", My.User.Name, "OpenSet", (value))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Works like OpenSet but applies the path-character checks instead of the file-name ones,
    ''' because this value is a directory path rather than a single name.
    ''' </summary>
    Public Shared Property SetsPath() As String
        Get
            Dim Temp As String
            Temp = INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", My.User.Name, "SetsPath", "False")
            If Misc_Tools.PathHasInvalidChars(Temp) Then
                Return Misc_Tools.PathWithoutInvalidChars(Temp)
            Else : Return Temp
            End If
        End Get
        Set(ByVal value As String)
            If Misc_Tools.PathHasInvalidChars(value) Then
                INI.SetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", My.User.Name, "SetsPath", Misc_Tools.PathWithoutInvalidChars(value))
            Else
                INI.SetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", My.User.Name, "SetsPath", (value))
            End If
        End Set
    End Property

    ''' <summary>
    ''' SupressMsgs hides only the "no updates" notice and the download-failure message. The upgrade
    ''' prompt, parse failures and unknown failures are always shown.
    ''' </summary>
    Shared Sub CheckUpdates(Optional ByVal SupressMsgs As Boolean = False)
        Const Product As String = "StudyFlashCards"
        Const UPDATEINFO_URL As String = _
          "http://vendor.example/Update/ProgramInfo.ini"

        Dim UpInfo As CheckForUpdates.UpdateInfo
        ' The running version string is passed so that Check can compare it with the latest
        ' version listed for this product.
        UpInfo = CheckForUpdates.Check( _
          UPDATEINFO_URL, Product, My.Application.Info.Version.ToString)
        Dim ErrMsg As String
        Dim LogFileLocation As String

        Select Case UpInfo.Status
            Case CheckForUpdates.UpdateInfo.StatusData.UpdateAvailable
                Select Case MsgBox("Updates to this program were found." & _
                  vbNewLine & vbNewLine & "     " & _
                  "Current Version: " & My.Application.Info.Version.ToString & _
                  vbNewLine & "     " & _
                  "New Version: " & UpInfo.LatestVersion & _
                  vbNewLine & vbNewLine & "Would you like to upgrade now?", _
                  vbYesNo + vbQuestion, "Discovery FlashCards - Update Available")
                    Case MsgBoxResult.Yes
                        ' The application exits only when Update returns True. If it returns
                        ' False, the program keeps running as if the user had declined.
                        If CheckForUpdates.Update(UpInfo) Then My.MyApplication.ExitApp()
                    Case MsgBoxResult.No
                        ' Nothing
                End Select
            Case CheckForUpdates.UpdateInfo.StatusData.NoUpdateAvailable
                If SupressMsgs = False Then MsgBox("There are no updates available for this program at this time.", vbInformation, "Discovery FlashCards - No Updates Available")
            Case CheckForUpdates.UpdateInfo.StatusData.UnknownError
                ' With an UnknownError status, the Reason sub-field picks which message and which
                ' logging behavior apply.
                Select Case UpInfo.MoreInfo.Reason

                    Case TelriNia.AddTools.CheckForUpdates.UpdateInfo.MoreInfoData.ReasonData.XMLDownloadFailure
                        ' Exits before any message, so a failed download stays silent when
                        ' messages are suppressed.
                        If SupressMsgs Then Exit Sub
                        MsgBox("The check for updates failed, the file that has " & _
                         "information about the latest versions of the " & _
                         "program could not be downloaded." & vbNewLine & _
                         vbNewLine & "Please make sure that you are " & _
                         "connected to the internet and try again.", _
                         vbExclamation, "Discovery FlashCards - Check for Updates Failed")
                    ' This branch ignores SupressMsgs, so a parse failure is always reported.
                    Case TelriNia.AddTools.CheckForUpdates.UpdateInfo.MoreInfoData.ReasonData.XMLParseFailure
                        MsgBox("The check for updates failed, there was an " & _
                          "error retrieving information from the update" & _
                          " file." & vbNewLine & vbNewLine & _
                          "Please inform TelriNia of this " & _
                          "problem immediately.", _
                          vbExclamation, "Discovery FlashCards - Check for Updates Failed")
                    Case TelriNia.AddTools.CheckForUpdates.UpdateInfo.MoreInfoData.ReasonData.UnknownFailure
                        ' Only this one specific COM-creation failure text is replaced with
                        ' installation guidance. Any other exception message passes through
                        ' unchanged, and the full exception is still what gets logged.
                        ErrMsg = UpInfo.MoreInfo.Exception.Message.Replace("Retrieving the COM class factory for component with CLSID {F84FD20E-CECB-4CF1-B396-2CBD90D2EEFF} failed due to the following error: 8007007e.", _
                        "Could not find a neccessary component required to check for updates. " & _
                        "Please install the install advanced function library found on in AdvFuncLib folder" & _
                        " in the install directory. If you have deleted this file it is avaDiscovery Byte's Website (vendor.example)")
                        ' Logging happens unless the LogProgramErrors setting reads back as vbNo.
                        ' Otherwise the user is only told that logging is off.
                        If INIData.GetSetting(My.Application.Info.DirectoryPath & "\AppSettings.ini", "LogProgramErrors", vbYes, "Settings") <> vbNo Then
                            ' The stored location may contain the placeholders %AppDir%, %TempDB%
                            ' and %AppDataDB%. These are rewritten before the ordinary environment
                            ' variables are expanded.
                            LogFileLocation = TelriNia.AddTools.INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "Settings", "LogFileLocation", "%AppDataDB%")
                            ' Each step lower-cases the whole string, so placeholders match in any
                            ' case, and the final path is lower-case too. For example,
                            ' "%AppDataDB%" becomes "%appdata%\telrinia" and then expands to the
                            ' user's roaming AppData folder plus "\telrinia".
                            LogFileLocation = LogFileLocation.ToLower.Replace("%appdir%", My.Application.Info.DirectoryPath)
                            LogFileLocation = LogFileLocation.ToLower.Replace("%tempdb%", "%temp%\TelriNia")
                            LogFileLocation = LogFileLocation.ToLower.Replace("%appdatadb%", "%appdata%\TelriNia")
                            LogFileLocation = System.Environment.ExpandEnvironmentVariables(LogFileLocation)
                            Try
                                ' CreateDirectory makes any missing parent folders and does
                                ' nothing if the folder exists. An unusable path throws here,
                                ' which sends control to the temp-folder fallback below.
                                Directory.CreateDirectory(LogFileLocation)
                                Dim file As String = LogFileLocation & "\Errorlogfile.log"
                                ' Each entry is a tab, the current date and time, the program
                                ' version and the full exception text with its stack trace,
                                ' followed by blank lines that separate entries.
                                System.IO.File.AppendAllText(file, "" & vbTab)
                                System.IO.File.AppendAllText(file, Now)
                                System.IO.File.AppendAllText(file, vbNewLine & vbTab & "Discovery FlashCards Program Version:  " & My.Application.Info.Version.ToString & vbNewLine _
                                             & "Handled Exception:" & vbNewLine _
                                             & UpInfo.MoreInfo.Exception.ToString & vbNewLine & vbNewLine & vbNewLine)


                                ' Opening the upload page is offered only after the entry has been
                                ' written to the configured location.
                                If MsgBox("The check for updates failed, an unknown error has occurred. Exception message:" & vbNewLine & vbNewLine & vbTab & """" & ErrMsg & """" & vbNewLine & vbNewLine & "This error has been logged in the error log file." & " Please get the error log file to TelriNia immediatly to avoid this problem" & " in the future." & vbNewLine & vbNewLine & "Would you like to upload the file now using the error log file upload" & " web page?", _
                                  vbYesNo + vbCritical + vbSystemModal, _
                                  "Discovery FlashCards: Check for Updates Failed") = _
                                  vbYes Then
                                    ' The "open" verb on a URL hands it to the system's default
                                    ' browser.
                                    Misc_Tools.ShellExecute(IntPtr.Zero, "open", "http://vendor.example/logfileupload/upload.html", 0, 0, Misc_Tools.SW_SHOWNORMAL)
                                End If

                            Catch ex As System.Exception
                                ' The fallback writes the same entry to a TelriNia folder under
                                ' the user's temp directory. It then tells the user where the log
                                ' went and why the configured path failed.
                                Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Temp & "\TelriNia")
                                Dim file As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\TelriNia\Errorlogfile.log"
                                System.IO.File.AppendAllText(file, "" & vbTab)
                                System.IO.File.AppendAllText(file, Now)
                                System.IO.File.AppendAllText(file, vbNewLine & vbTab & "Discovery FlashCards Program Version:  " & My.Application.Info.Version.ToString & vbNewLine _
                                             & "Handled Exception:" & vbNewLine _
                                             & UpInfo.MoreInfo.Exception.ToString & vbNewLine & vbNewLine & vbNewLine)
                                MsgBox("The check for updates failed, an unknown error has occurred. Exception message:" & vbNewLine & vbNewLine & vbTab & """" & ErrMsg & """" & vbNewLine & vbNewLine & "The error could not be logged in the path specified in the " & _
                                            "settings file. The log has instead been saved to:" & vbNewLine & vbNewLine & vbTab & _
                                             My.Computer.FileSystem.SpecialDirectories.Temp & "\TelriNia\Errorlogfile.log" & vbNewLine & vbNewLine & _
                                             "Here is the error that occured while trying to save the log file:" & vbNewLine & vbNewLine & "" & vbTab & """" & ex.Message & """" & vbNewLine & vbNewLine & _
                                             "Please change the log file path to another location.", _
      vbCritical + vbSystemModal, _
      "Discovery FlashCards: Bad Log File Location")
                            End Try

                        Else
                            ' Logging is off, so only the (possibly rewritten) exception message
                            ' is shown, and no file is written.
                            MsgBox("The check for updates failed, an unknown error has occurred. Exception message:" & vbNewLine & vbNewLine & vbTab & """" & ErrMsg & """" & vbNewLine & vbNewLine & "You have error logging turned off, so no error log file was created." & " Please turn on logging program errors so that TelriNia can improve its software.", _
    vbCritical + vbSystemModal, _
      "Discovery FlashCards - Check for Updates Failed")
                        End If
                End Select
        End Select
    End Sub
End Class
