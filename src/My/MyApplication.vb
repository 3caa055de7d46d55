' Handles the application's lifetime events. On startup it reads per-user settings from
' AppSettings.ini beside the executable, applies command-line switches, and keeps offering LoadSet
' and CreateNewSet until a set file exists and passes Data.CheckFile. A second launch goes to
' StartupNextInstance, which may offer to swap the set shown in an open ViewStudyFlashCards form.
' Unhandled exceptions are logged to a configurable folder, or to the temp folder if that fails,
' and the program keeps running. Install and Uninstall add and remove the .bsfci association and
' record the prior file type and a per-user flag in the INI file so that the two calls pair up.
Imports TelriNia.AddTools
Imports TelriNia.AddTools.INI
Imports TelriNia.AddTools.FileAssociation
Imports System.IO

Namespace My
    Partial Class MyApplication
        ''' <summary>
        ''' Set only by the -portable switch. When it is True, Shutdown and ExitApp call Uninstall,
        ''' so a portable run removes the association it created at startup.
        ''' </summary>
        Dim Portable As Boolean = False
        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            ' Covers a normal shutdown. ExitApp handles the same cleanup itself because its End
            ' statement bypasses this handler.
            If Portable Then Uninstall()
        End Sub
        ''' <summary>
        ''' The steps run in this order: settings, switch scan, INI creation, per-user defaults,
        ''' install and open switches, the set-selection loops, and finally -study. The open switch
        ''' has to change SetsPath and OpenSet before the loops test whether the file exists.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ''''Splash Screen Code
            MinimumSplashScreenDisplayTime = 3000
            ' GetSetting's result is used as a Boolean. A True result keeps the splash, which must
            ' then stay up for at least the 3000 ms set above.
            If Not INIData.GetSetting(Application.Info.DirectoryPath & "\AppSettings.ini", "ShowSplashScreen", INT_32.Minus_One, User.Name) Then SplashScreen.Close()
            If INIData.GetSetting(Application.Info.DirectoryPath & "\AppSettings.ini", "CheckUpdatesStartup", INT_32.Minus_One, User.Name) Then AppSettings.CheckUpdates(True)


            ' Applies to -install and -uninstall in the later loop. That loop reads it after this
            ' full pass, so -noclose takes effect wherever it appears on the command line.
            Dim Close As Boolean = True
            For Each argument As String In e.CommandLine
                Select Case argument.ToLower
                Case "-exit"
                    ' -exit is handled before anything is read or created, so the program ends
                    ' before the INI file or any set is touched.
                    ExitApp()
                Case "-noclose"
                    Close = False
                End Select
            Next
            ' On first run an empty INI file is created, and a note value is written to its
            ' Settings section.
            If Not File.Exists(Application.Info.DirectoryPath & "\AppSettings.ini") Then
                Dim createdFile As FileStream = File.Create(Application.Info.DirectoryPath & "\AppSettings.ini")
                createdFile.Close()
                INI.SetValue(Application.Info.DirectoryPath & "\AppSettings.ini", "Settings", "Note", "This file is used to store the location of the current set being used by Discovery FlashCards. Modify it with caution!")
                File.AppendAllText(Application.Info.DirectoryPath & "\AppSettings.ini", vbCrLf)
            End If
            Dim userSectionFound As Boolean = False
            ' Looks for a section named after the current user. Without one, the user gets the
            ' sample set and the Sets folder under the program directory as defaults.
            For Each sect As String In INI.GetAllSections((Application.Info.DirectoryPath & "\AppSettings.ini"))
                If sect = User.Name Then userSectionFound = True
            Next
            If Not userSectionFound Then
                AppSettings.OpenSet = "Sample Set"
                AppSettings.SetsPath = Application.Info.DirectoryPath & "\Sets"
                File.AppendAllText(Application.Info.DirectoryPath & "\AppSettings.ini", vbCrLf)
            End If
            ' "N/A" is treated as "no folder chosen" and is replaced with the default Sets folder.
            If AppSettings.SetsPath = "N/A" Then
                AppSettings.SetsPath = Application.Info.DirectoryPath & "\Sets"
            End If
            Dim CArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = Application.CommandLineArgs
            ' Walks the arguments by index because -open reads its path from the next position,
            ' CArgs.Item(i). For example, "-open D:\Cards\Math.bsfc" sets SetsPath to "D:\Cards"
            ' and OpenSet to "Math".
            For i As Integer = 1 To Application.CommandLineArgs.Count
                Select Case CArgs.Item(i - 1).ToLower
                Case "-portable"
                    Call Install()
                    ' Portable is set only after Install returns. This flag is what tells ExitApp
                    ' and Shutdown to call Uninstall later.
                    Portable = True
                Case "-open"
                    Dim CurrentSetsPath As String = AppSettings.SetsPath
                    Dim CurrentOpenSet As String = AppSettings.OpenSet
                    Try
                        ' If -open is the last argument, Item(i) is past the end and throws. This
                        ' happens before anything is assigned, so the first handler has nothing to
                        ' restore.
                        If Path.GetExtension(CArgs.Item(i)) = ".bsfc" Or Path.GetExtension(CArgs.Item(i)) = ".bsfci" Then
                            AppSettings.SetsPath = Path.GetDirectoryName(CArgs.Item(i))
                            AppSettings.OpenSet = Path.GetFileNameWithoutExtension(CArgs.Item(i))
                        End If
                    Catch argOOR As ArgumentOutOfRangeException
                        MsgBox("The required path command-line argument was not specified. This should be the command-line argument that comes right after the ""-open"" argument." & vbCrLf & _
                               "The file could not be opened.", MsgBoxStyle.Exclamation)
                    Catch argEx As ArgumentException
                        MsgBox("The path contains invalid characters, is empty, or contains only white space." & vbCrLf & _
                               "The file could not be opened.", MsgBoxStyle.Exclamation)
                        ' Undoes a partial change: SetsPath may already have been set when OpenSet
                        ' failed.
                        AppSettings.SetsPath = CurrentSetsPath
                        AppSettings.OpenSet = CurrentOpenSet
                    Catch PathTooLongEx As PathTooLongException
                        MsgBox("The path is too long." & vbCrLf & _
                               "The file could not be opened.", MsgBoxStyle.Exclamation)
                        AppSettings.SetsPath = CurrentSetsPath
                        AppSettings.OpenSet = CurrentOpenSet
                    End Try

                Case "-uninstall"
                    Uninstall()
                    ' By default, -uninstall and -install end the program once they finish;
                    ' -noclose lets startup continue.
                    If Close Then ExitApp()
                Case "-install"
                    Install()
                    If Close Then ExitApp()
                End Select
            Next
            ' Repeats until either file extension exists at SetsPath\OpenSet. Cancelling LoadSet
            ' opens CreateNewSet, and cancelling that too exits the program. Those dialogs are
            ' expected to update SetsPath and OpenSet, because otherwise the loop never ends.
            While Not (File.Exists(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfci") Or File.Exists(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc"))
                Dim loadSetResult As DialogResult = LoadSet.ShowDialog
                If loadSetResult = Windows.Forms.DialogResult.Cancel Then
                    Select Case CreateNewSet.ShowDialog
                    Case DialogResult.Cancel
                        ExitApp()
                    End Select
                End If
            End While
            ' A second gate: the .bsfc file must also pass Data.CheckFile. The splash is closed
            ' first so that it does not sit over the dialogs.
            While Not Data.CheckFile(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc")

                SplashScreen.Close()
                Dim loadSetResult As DialogResult = LoadSet.ShowDialog
                If loadSetResult = Windows.Forms.DialogResult.Cancel Then
                    Select Case CreateNewSet.ShowDialog
                    Case DialogResult.Cancel
                        ExitApp()
                    End Select
                End If
            End While


            ' -study is handled last, once a valid set is in place. Test is shown modally and the
            ' program then exits, so the main form is never shown.
            For Each argument As String In e.CommandLine
                Select Case argument.ToLower
                Case "-study"
                    SplashScreen.Close()
                    Test.ShowDialog()
                    ExitApp()
                End Select
            Next
        End Sub

        ''' <summary>
        ''' Runs in the first instance with the new launch's arguments. Here -exit is honoured only
        ''' as the first argument.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            If e.CommandLine.Count > 0 AndAlso e.CommandLine(0).ToLower = "-exit" Then ExitApp()
            Dim Close As Boolean = True
            For Each argument As String In e.CommandLine
                Select Case argument.ToLower
                Case "-noclose"
                    Close = False
                End Select
            Next
            Dim hasViewStudyFlashCardsBeenStarted As Boolean = False
            Dim loadnewset As Boolean = False
            ' The form is found by Name because the reload logic below only applies while the
            ' study view is open.
            For Each frm As Form In Application.OpenForms
                If frm.Name = "ViewStudyFlashCards" Then hasViewStudyFlashCardsBeenStarted = True
            Next

            If hasViewStudyFlashCardsBeenStarted Then
                ' Commits any pending cell edit before the grid might be rebound to a different
                ' set.
                ViewStudyFlashCards.StudyFlashCardsDataGridView.CommitEdit(DataGridViewDataErrorContexts.ClipboardContent)
                Dim testflashcardsset As Boolean = False
                Dim newflashcardopenset As String = "N/A"

                ' As at startup, the loop uses indexes so that -open can read its path at Item(i).
                ' Here the path is only stored; SetsPath and OpenSet stay unchanged until the user
                ' answers Yes.
                For i As Integer = 1 To e.CommandLine.Count
                    Select Case e.CommandLine.Item(i - 1).ToLower
                    Case "-open"
                        Dim CurrentSetsPath As String = AppSettings.SetsPath
                        Dim CurrentOpenSet As String = AppSettings.OpenSet
                        Try
                            ' The set is only recorded here; the question below decides whether it is loaded.
                            If Path.GetExtension(e.CommandLine.Item(i)) = ".bsfc" Or Path.GetExtension(e.CommandLine.Item(i)) = ".bsfci" Then
                                newflashcardopenset = e.CommandLine.Item(i)
                                loadnewset = True
                            End If
                        Catch argOOR As ArgumentOutOfRangeException
                            MsgBox("The required path command-line argument was not specified. This should be the command-line argument that comes right after the ""-open"" argument." & vbCrLf & _
                                   "The file could not be opened.", MsgBoxStyle.Exclamation)
                        Catch argEx As ArgumentException
                            MsgBox("The path contains invalid characters, is empty, or contains only white space." & vbCrLf & _
                                   "The file could not be opened.", MsgBoxStyle.Exclamation)
                            AppSettings.SetsPath = CurrentSetsPath
                            AppSettings.OpenSet = CurrentOpenSet
                        Catch PathTooLongEx As PathTooLongException
                            MsgBox("The path is too long." & vbCrLf & _
                                   "The file could not be opened.", MsgBoxStyle.Exclamation)
                            AppSettings.SetsPath = CurrentSetsPath
                            AppSettings.OpenSet = CurrentOpenSet
                        End Try


                    Case "-study"
                        testflashcardsset = True

                    Case "-uninstall"
                        Uninstall()
                        ' End stops the process at once, without going through ExitApp's form
                        ' closing.
                        If Close Then End

                    Case "-install"
                        Install()
                        If Close Then ExitApp()
                    End Select
                Next
                ' Asks the user only when -open named a .bsfc or .bsfci file. Yes switches sets,
                ' No leaves everything as it is, and Cancel closes the study view.
                If loadnewset Then
                    Select Case MsgBox("Would you like to load the set that has been specified by the new instance." & vbCrLf & vbCrLf & _
                                    "Current Set: " & AppSettings.SetsPath & "\" & AppSettings.OpenSet & vbCrLf & vbCrLf & _
                                    "Set To Open: " & newflashcardopenset & vbCrLf & vbCrLf & _
                           "Yes: Close the current set and open the new set." & vbCrLf & _
                           "No: keep the current set open and do not open the new set." & vbCrLf & _
                           "Cancel: Close the current set and don't open the new set.", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Discovery FlashCards: Single Instance Application")
                    Case MsgBoxResult.Yes
                        ' For example, "D:\Cards\Math.bsfci" gives SetsPath "D:\Cards" and OpenSet
                        ' "Math". The grid is then rebound from StudyFlashCardstoArray, which
                        ' reads the set that was just selected.
                        AppSettings.SetsPath = Path.GetDirectoryName(newflashcardopenset)
                        AppSettings.OpenSet = Path.GetFileNameWithoutExtension(newflashcardopenset)
                        ViewStudyFlashCards.StudyFlashCardsDataGridView.DataSource = ViewStudyFlashCards.StudyFlashCardstoArray
                        ViewStudyFlashCards.Refresh()
                        ' Passing -study from the new launch opens a test by clicking the form's
                        ' Test button.
                        If testflashcardsset Then ViewStudyFlashCards.TestButton.PerformClick()
                    Case MsgBoxResult.No
                    Case MsgBoxResult.Cancel
                        ViewStudyFlashCards.Close()
                    End Select
                End If
            End If
            ' Shown whenever no new set was requested, including when the study view is not open
            ' at all.
            If Not loadnewset Then MsgBox("This application is a single instance application." & vbCrLf & vbCrLf & _
                                             "The application is already started!", MsgBoxStyle.Information, "Discovery FlashCards: Program Already Running")


        End Sub

        ''' <summary>
        ''' Setting ExitApplication to False keeps the program running after every unhandled
        ''' exception. The message "Handled Exception" marks errors that were wrapped on purpose.
        ''' For those, the InnerException is logged, and a dialog appears only if the fallback log
        ''' path had to be used.
        ''' </summary>
        Shared Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = False
            ' LogProgramErrors is read from the Settings section, not from the user section, and
            ' INT_32.One is passed as its default.
            If INIData.GetSetting(Application.Info.DirectoryPath & "\AppSettings.ini", "LogProgramErrors", INT_32.One, "Settings") Then
                Dim LogFileLocation As String = INI.GetValue(Application.Info.DirectoryPath & "\AppSettings.ini", "Settings", "LogFileLocation", "%AppDataDB%")
                LogFileLocation = LogFileLocation.ToLower.Replace("%appdir%", Application.Info.DirectoryPath)
                LogFileLocation = LogFileLocation.ToLower.Replace("%tempdb%", "%temp%\TelriNia")
                LogFileLocation = LogFileLocation.ToLower.Replace("%appdatadb%", "%appdata%\TelriNia")
                ' Tokens are replaced before expanding, so the %temp% and %appdata% they introduce
                ' get expanded too. For example, "%TempDB%\logs" becomes "%temp%\telrinia\logs" and
                ' then "<temp folder>\telrinia\logs". ToLower lowercases the whole path each time,
                ' including the inserted app directory.
                LogFileLocation = Environment.ExpandEnvironmentVariables(LogFileLocation)
                ' Wrapped errors are logged quietly. Any other error is logged and then followed
                ' by a dialog offering to upload the log.
                If e.Exception.Message = "Handled Exception" Then
                    Try
                        ' CreateDirectory does nothing if the folder already exists. Any failure
                        ' to create it or write to it goes to the catch block, which writes to the
                        ' temp folder instead.
                        Directory.CreateDirectory(LogFileLocation)
                        Dim LogFilePath As String = LogFileLocation & "\Errorlogfile.log"
                        File.AppendAllText(LogFilePath, vbTab & Now() & vbCrLf & _
                                                      vbTab & "Discovery FlashCards Program Version:  " & Application.Info.Version.ToString & vbCrLf & _
                                                      "Handled Exception:" & vbCrLf & _
                                                      e.Exception.InnerException.ToString & vbCrLf & vbCrLf & vbCrLf)

                    Catch ex As Exception
                        ' If the configured location cannot be written, the log goes to TelriNia
                        ' under the temp folder.
                        Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Temp & "\TelriNia")
                        Dim LogFilePath As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\TelriNia\Errorlogfile.log"
                        File.AppendAllText(LogFilePath, vbTab & Now() & vbCrLf & _
                                                      vbTab & "Discovery FlashCards Program Version:  " & Application.Info.Version.ToString & vbCrLf & _
                                                          "Handled Exception:" & vbCrLf & _
                                                          e.Exception.InnerException.ToString & vbCrLf & vbCrLf & vbCrLf)
                        If MsgBox("A Handled Error has occured in the program, but the error could not be logged in the path specified in the settings file. The log has instead been saved to:" & vbCrLf & vbCrLf & _
                                  vbTab & My.Computer.FileSystem.SpecialDirectories.Temp & "\TelriNia\Errorlogfile.log" & vbCrLf & vbCrLf & _
                                  "Here is the error that occured while trying to save the log file:" & vbCrLf & vbCrLf & vbTab & """" & ex.Message & """" & vbCrLf & vbCrLf & _
                                  "Please change the log file path to another location.", vbCritical Or vbSystemModal Or vbQuestion, "Discovery FlashCards: Bad Log File Location") = MsgBoxResult.Yes Then
                            ' Launch a web browser on the creators web page
                            Call Misc_Tools.ShellExecute(IntPtr.Zero, "open", "http://errorlogs.example/logfileupload/upload.html", 0, 0, Misc_Tools.SW_SHOWNORMAL)
                        End If
                    End Try
                Else
                    ' Here the whole exception is logged, not only its InnerException.
                    Try
                        Directory.CreateDirectory(LogFileLocation)
                        Dim LogFilePath As String = LogFileLocation & "\Errorlogfile.log"
                        File.AppendAllText(LogFilePath, vbTab & Now() & vbCrLf & _
                                                      vbTab & "Discovery FlashCards Program Version:  " & Application.Info.Version.ToString & vbCrLf & _
                                                      e.Exception.ToString & vbCrLf & vbCrLf & vbCrLf)
                        If MsgBox("An error has occurred in the program, but program execution will continue. The results are unpredictable and may result in more errors and/or loss of data." & vbCrLf & vbCrLf & _
                                           "Error Message:  """ & e.Exception.Message & """" & vbCrLf & vbCrLf & _
                                           "To prevent this problem from occurring in the future please get the error log file to TelriNia as soon as you can. Then you can delete the file. Would you like to upload the file now using the error log file upload web page?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "Discovery FlashCards: Application Error") = MsgBoxResult.Yes Then
                            ' Launch a web browser on the creators web page
                            Call Misc_Tools.ShellExecute(IntPtr.Zero, "open", "http://errorlogs.example/logfileupload/upload.html", 0, 0, Misc_Tools.SW_SHOWNORMAL)
                        End If
                    Catch ex As Exception
                        ' Fallback for an unwritable log location: the log is written under the
                        ' temp folder, and the dialog shows the write error along with the
                        ' original error.
                        Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Temp & "\TelriNia")
                        Dim LogFilePath As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\TelriNia\Errorlogfile.log"
                        File.AppendAllText(LogFilePath, vbTab & Now() & vbCrLf & _
                                                      vbTab & "Discovery FlashCards Program Version:  " & Application.Info.Version.ToString & vbCrLf & _
                                                      e.Exception.ToString & vbCrLf & vbCrLf & vbCrLf)
                        If MsgBox("An error has occurred in the program, but program execution will continue. The results are unpredictable and may result in more errors and/or loss of data." & vbCrLf & vbCrLf & _
                                  "Error Message:  """ & e.Exception.Message & """" & vbCrLf & vbCrLf & _
                                  "An error also occured while trying to save the error log file, which is detailed below." & vbCrLf & vbCrLf & vbTab & """" & ex.Message & """" & vbCrLf & vbCrLf & _
                                  "The Error log was saved to: """ & My.Computer.FileSystem.SpecialDirectories.Temp & "\TelriNia\Errorlogfile.log"" instead of the location specified by the error log file location setting." & vbCrLf & vbCrLf & _
                                  "Please change the error log file location setting." & vbCrLf & vbCrLf & _
                                    "To prevent this problem from occurring in the future please get the error log file to TelriNia as soon as you can. Then you can delete the file. Would you like to upload the file now using the error log file upload web page?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "Discovery FlashCards: Application Error and Bad Log File Location") = MsgBoxResult.Yes Then
                            ' Launch a web browser on the creators web page
                            Call Misc_Tools.ShellExecute(IntPtr.Zero, "open", "http://errorlogs.example/logfileupload/upload.html", 0, 0, Misc_Tools.SW_SHOWNORMAL)
                        End If

                    End Try
                End If
            Else
                ' With logging turned off, wrapped errors are dropped silently, while any other
                ' error still shows a message box.
                If Not e.Exception.Message = "Handled Exception" Then MsgBox("An error has occurred in the program, but program execution will continue. The results are unpredictable and may result in more errors and/or loss of data." & vbCrLf & vbCrLf & _
                                           "Error Message:  """ & e.Exception.Message & """" & vbCrLf & vbCrLf & _
                                           "You have error logging turned off, so no error log file was created." & vbCrLf & vbCrLf & _
                                           "Please turn on logging program errors so that TelriNia can improve its software.", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "Discovery FlashCards: Application Error - No Log")
            End If
        End Sub

        ''' <summary>
        ''' Does anything only while the user's AssociateBsfciFiles flag is set, so calling it again
        ''' or without a prior Install changes nothing.
        ''' </summary>
        Public Shared Sub Uninstall()
            If INIData.GetSetting(Application.Info.DirectoryPath & "\AppSettings.ini", "AssociateBsfciFiles", INT_32.Zero, User.Name) Then
                Dim bsfciFileType As String = INI.GetValue(Application.Info.DirectoryPath & "\AppSettings.ini", "Installation", "BsfciFileType", "BsfciFile")
                ' RestoreFileType is the value Install saved from CreateFileAssociation.
                ' RemoveFileAssociation uses it to restore .bsfci to its previous owner.
                Dim bsfciOldFileType As String = INI.GetValue(Application.Info.DirectoryPath & "\AppSettings.ini", "Installation", "RestoreFileType", Nothing)
                ' "UnassociatedFileType" means .bsfci had no owner before, so Nothing is passed
                ' and there is nothing to restore.
                If bsfciOldFileType = "UnassociatedFileType" Then bsfciOldFileType = Nothing
                ' If the association was recorded as failed, removal is skipped and only the flag
                ' is cleared.
                If bsfciOldFileType <> "FileTypeAssociationFailed" Then RemoveFileAssociation(".bsfci", bsfciOldFileType, bsfciFileType)
                INIData.SetSetting(Application.Info.DirectoryPath & "\AppSettings.ini", "AssociateBsfciFiles", INT_32.Zero, User.Name)
            End If
        End Sub

        ''' <summary>
        ''' Mirrors Uninstall: it registers only when the user's flag is clear, then sets the flag,
        ''' so repeated -install or -portable runs register only once.
        ''' </summary>
        Public Shared Sub Install()
            If Not INIData.GetSetting(Application.Info.DirectoryPath & "\AppSettings.ini", "AssociateBsfciFiles", INT_32.Zero, User.Name) Then
                Dim bsfciFileType As String = INI.GetValue(Application.Info.DirectoryPath & "\AppSettings.ini", "Installation", "BsfciFileType", "BsfciFile")
                Dim bsfciFileDescription As String
                ' The description shown for the file type depends on the BsfciFileType value
                ' stored in the Installation section.
                If bsfciFileType = "BsfciPortableFile" Then bsfciFileDescription = "Discovery FlashCards Portable INI Set" Else bsfciFileDescription = "Discovery FlashCards INI Set"
                Dim bsfciFileActions() As FileAction
                ' Each verb runs the executable from its own directory with the clicked file as
                ' the argument after -open. "study" adds -study, which both startup paths handle.
                Dim Openbsfci As New FileAction("open", """" & Application.Info.DirectoryPath & "\" & Application.Info.AssemblyName & ".exe"" -open ""%1""", "Open Set", True)
                Dim Studybsfci As New FileAction("study", """" & Application.Info.DirectoryPath & "\" & Application.Info.AssemblyName & ".exe"" -open ""%1"" -study", "Test/Study with Set", False)
                bsfciFileActions = New FileAction() {Openbsfci, Studybsfci}
                ' Whatever file type .bsfci had before is returned here and saved in
                ' RestoreFileType, so that Uninstall can put it back.
                Dim oldbsfciFileType As String = CreateFileAssociation(".bsfci", bsfciFileType, bsfciFileDescription, Application.Info.DirectoryPath & "\" & Application.Info.AssemblyName & ".exe" & ",-32512", bsfciFileActions)
                INI.SetValue(Application.Info.DirectoryPath & "\AppSettings.ini", "Installation", "RestoreFileType", oldbsfciFileType)
                INIData.SetSetting(Application.Info.DirectoryPath & "\AppSettings.ini", "AssociateBsfciFiles", INT_32.Minus_One, User.Name)
            End If
        End Sub

        ''' <summary>
        ''' Ends the process from any handler. For a portable run it first removes the association,
        ''' because End does not raise Shutdown.
        ''' </summary>
        Public Shared Sub ExitApp()
            ' End skips the Shutdown handler, so a portable run removes its association here.
            If My.Application.Portable Then Uninstall()
            ' Closes forms from the last index down to the first, because closing a form removes
            ' it from OpenForms. Counting upward would skip forms as the indexes shift.
            For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
                Application.OpenForms(i).Close()
            Next
            End
        End Sub
    End Class
End Namespace
