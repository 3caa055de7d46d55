''' <summary>
''' xUnit tests that run against the fixture's set file and folder. They cover INI reading and
''' writing, set validation and restructuring, card text encoding, the study grid and buttons, CSV
''' export, printing, spell checking, the settings form, scoring, the update check and file
''' association. Most tests read their result back from the set's "i" file with INI.GetValue rather
''' than from the forms. Handlers named by string are invoked through Click or reflection.
''' </summary>
Public Class FlashCardTests
    Inherits SetFixture

    <Fact>
    Public Sub INI_ReadsWithoutCaseAndGivesDefaultWhenMissing()
        Dim file As String = Path.Combine(Folder, "a.ini")
        INI.SetValue(file, "Sect", "Key", "one")
        ' This second write finds the same section and key despite the different case, so it
        ' replaces that line instead of adding a new section. That is why GetAllSections later
        ' sees only "Sect", in its first spelling.
        INI.SetValue(file, "sect", "KEY", "two")
        Assert.Equal("two", INI.GetValue(file, "SECT", "key"))
        Assert.Equal("d", INI.GetValue(file, "Sect", "Other", "d"))
        ' Appending ".none" names a file that does not exist, and that must also give the default.
        Assert.Equal("d", INI.GetValue(file & ".none", "Sect", "Key", "d"))
        Assert.Equal(New String() {"Sect"}, INI.GetAllSections(file))
    End Sub

    <Fact>
    Public Sub CreateINISet_WritesSetThatCheckFileAccepts()
        Assert.True(Data.CheckFile(SetFile))
        Assert.Equal(3, Data.NumberCards("OpenSet"))
        Assert.Equal("False", INI.GetValue(SetFile & "i", "Card3", "InUse"))
        ' Overwriting #ofCards shows that NumberCards reads the count from the file.
        INI.SetValue(SetFile & "i", "Settings", "#ofCards", "12345")
        Assert.Equal(12345, Data.NumberCards("OpenSet"))
        ' With both SetFile and its "i" file present, CreateINISet answered Yes must leave only
        ' the "i" file, holding card 2 switched off.
        File.Copy(SetFile & "i", SetFile)
        Using New DialogAnswer(DialogResult.Yes)
            Assert.True(CreateNewSet.CreateINISet(Folder & "\Set", 2))
        End Using
        Assert.False(File.Exists(SetFile))
        Assert.Equal("False", INI.GetValue(SetFile & "i", "Card2", "InUse"))
    End Sub

    <Fact>
    Public Sub CheckFile_RejectsWrongVersion()
        ' Version 2 must make CheckFile return False.
        INI.SetValue(SetFile & "i", "Settings", "Version", "2")
        Using New DialogAnswer(DialogResult.OK)
            Assert.False(Data.CheckFile(SetFile))
        End Using
    End Sub

    <Fact>
    Public Sub Card_StoresRootAndLineBreaksEncoded()
        Dim card As New DiscoveryFlashCard(2)
        card.InUse = True
        card.Front = "a√b" & vbCrLf & "c"
        ' In the file, √ is stored as "sqrt" and the CrLf pair as the single character 22. A fresh
        ' card object reading card 2 must decode both back.
        Assert.Equal("asqrtb" & ChrW(22) & "c", INI.GetValue(SetFile & "i", "Card2", "FrontText"))
        Assert.Equal("a√b" & vbCrLf & "c", New DiscoveryFlashCard(2).Front)
    End Sub

    <Fact>
    Public Sub CheckFile_RestructuresInvalidSetUnderItsOwnName()
        Dim bad As String = Path.Combine(Folder, "Bad.bsfci")
        File.WriteAllText(bad, "[Settings]" & vbCrLf & "Version=1" & vbCrLf)
        Using New DialogAnswer(DialogResult.Yes)
            Assert.True(Data.CheckFile(bad))
        End Using
        ' The set must be rewritten under its own name, not with the extension appended a second
        ' time, and must get a nonzero card count.
        Assert.False(File.Exists(bad & ".bsfci"))
        Assert.NotEqual(0, INIData.GetSetting(bad, "#ofCards"))
    End Sub

    <Fact>
    Public Sub Grid_TypedFrontAndUncheckedInUseWriteTheCard()
        UseCard(2, "front", "back")
        Using form As New ViewStudyFlashCards()
            form.Show()
            Dim grid As DataGridView = form.StudyFlashCardsDataGridView
            ' Rows(1) is the second row, which the asserts read back as Card2.
            grid.CurrentCell = grid.Rows(1).Cells("Front")
            Assert.True(grid.BeginEdit(True))
            grid.EditingControl.Text = "typed"
            grid.EndEdit()
            grid.CurrentCell = grid.Rows(1).Cells("InUse")
            Assert.True(grid.BeginEdit(True))
            ' A check box cell is edited through EditingCellFormattedValue. Each EndEdit must
            ' write its change to the file.
            CType(grid.CurrentCell, DataGridViewCheckBoxCell).EditingCellFormattedValue = False
            grid.EndEdit()
        End Using
        Assert.Equal("typed", INI.GetValue(SetFile & "i", "Card2", "FrontText"))
        Assert.Equal("False", INI.GetValue(SetFile & "i", "Card2", "InUse"))
    End Sub

    <Fact>
    Public Sub NextInstance_OpenLoadsTheNamedSetIntoTheGridOnYes()
        Dim named As String = SetFile
        ' A one-card set named Other is created before the handler is asked to open SetFile.
        CreateNewSet.CreateINISet(Folder & "\Other", 1)
        Dim form As ViewStudyFlashCards = Global.TelriNia.DiscoveryFlashCards.My.MyProject.Forms.ViewStudyFlashCards
        form.Show()
        Dim args As New ObjectModel.ReadOnlyCollection(Of String)({"-open", named})
        Dim app = Global.TelriNia.DiscoveryFlashCards.My.MyProject.Application
        Using New DialogAnswer(DialogResult.Yes)
            ' The handler is not public, so it is found with the NonPublic and Instance flags and
            ' called with the application as sender and a "-open" argument list.
            app.GetType.GetMethod("MyApplication_StartupNextInstance", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(app, {app, New ApplicationServices.StartupNextInstanceEventArgs(args, False)})
        End Using
        Assert.Equal("Set", AppSettings.OpenSet)
        Assert.Equal(3, form.StudyFlashCardsDataGridView.Rows.Count)
        ' The second call passes "-install" and "-noclose", and the form must still be visible
        ' afterwards.
        args = New ObjectModel.ReadOnlyCollection(Of String)({"-install", "-noclose"})
        Using New DialogAnswer(DialogResult.OK)
            app.GetType.GetMethod("MyApplication_StartupNextInstance", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(app, {app, New ApplicationServices.StartupNextInstanceEventArgs(args, False)})
        End Using
        Assert.True(form.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub DeleteButton_TurnsCardOff()
        UseCard(2, "front", "back")
        Using form As New ViewStudyFlashCards()
            form.DeleteTextBox.Text = "2"
            Click(form, "DeleteButton_Click")
        End Using
        Assert.Equal("False", INI.GetValue(SetFile & "i", "Card2", "InUse"))
    End Sub

    <Fact>
    Public Sub DeleteAllButton_TurnsEveryCardOffOnYes()
        UseCard(1, "a", "b")
        UseCard(3, "c", "d")
        Using form As New ViewStudyFlashCards(), answer As New DialogAnswer(DialogResult.Yes)
            Click(form, "DeleteAllButton_Click")
        End Using
        Assert.Equal("False", INI.GetValue(SetFile & "i", "Card1", "InUse"))
        Assert.Equal("False", INI.GetValue(SetFile & "i", "Card3", "InUse"))
    End Sub

    <Fact>
    Public Sub ExportToCSV_WritesCardsInUseNumberedInWords()
        UseCard(1, "say ""hi""", "b1")
        UseCard(3, "f3", "b3")
        Dim csv As String = Path.Combine(Folder, "out.csv")
        Assert.True(Data.ExportToCSV(csv))
        ' Only cards in use are written, numbered by their order among those cards, so card 3
        ' becomes "Card Two". Every field is quoted, inner quotes are doubled as in "say ""hi""",
        ' and each row ends with CrLf.
        Assert.Equal("""Card One"",""say """"hi"""""",""b1""" & vbCrLf & """Card Two"",""f3"",""b3""" & vbCrLf, File.ReadAllText(csv))
    End Sub

    <Fact>
    Public Sub Print_ActiveINI_NumbersChosenCardsInUse()
        UseCard(1, "f1", "b1")
        UseCard(3, "f3", "b3")
        Dim output As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\" & AppSettings.OpenSet & ".bsfc"
        ' The old output is deleted first so that leftover values cannot satisfy the asserts.
        File.Delete(output)
        Using form As New Print()
            SetField(form, "PrintRange", "1-2,3")
            SetField(form, "Card", 1)
            form.ActiveINI()
        End Using
        ' With cards 1 and 3 in use and the range "1-2,3", card 1 is written as "Card 1", card 3
        ' as "Card 2", and the "Card 3" front stays empty.
        Assert.Equal("f1", INI.GetValue(output, "Card 1", "Front"))
        Assert.Equal("b3", INI.GetValue(output, "Card 2", "Back"))
        Assert.Equal("", INI.GetValue(output, "Card 3", "Front"))
        ' No assert follows, so this part passes when the open-ended range "1-" is handled without
        ' an exception.
        Using form As New Print(), answer As New DialogAnswer(DialogResult.OK)
            form.RangeTextBox.Text = "1-"
            Click(form, "OpenButton_Click")
        End Using
    End Sub

    <Fact>
    Public Sub CheckSpellingOfSet_WritesTextBackThroughWord()
        UseCard(1, "speling", "back")
        Using New DialogAnswer(DialogResult.OK)
            CheckSpell.CheckSpellingOfSet(True, True, True, True)
        End Using
        ' The Word document here changes no words, so the text must come back through it exactly
        ' as written.
        Assert.Equal("speling", INI.GetValue(SetFile & "i", "Card1", "FrontText"))
    End Sub

    <Fact>
    Public Sub ModifySet_ChangesNumberOfCardsAndKeepsCardsInUse()
        UseCard(3, "f3", "b3")
        ' After the move only SetFile exists. After the change, the "i" file must hold 5 cards,
        ' with card 3's text now under card 1.
        File.Move(SetFile & "i", SetFile)
        Using form As New ModifySet()
            form.Show()
            form.SetCardsNumericUpDown.Value = 5
            Click(form, "CreateSetButton_Click")
        End Using
        Assert.Equal(5, Data.NumberCards("OpenSet"))
        Assert.Equal("f3", INI.GetValue(SetFile & "i", "Card1", "FrontText"))
    End Sub

    <Fact>
    Public Sub Settings_SavesSpellCheckOptionsOfTheSet()
        Using form As New BSFC_Settings()
            form.Show()
            form.SCFrontOfCardCheckBox.Checked = True
            form.BsfciFileAssociationCheckBox.Checked = False
            Click(form, "SaveAndExitButton_Click")
        End Using
        ' A checked box is saved as "-1", the integer value of True in Visual Basic.
        Assert.Equal("-1", INI.GetValue(SetFile & "i", "Settings", "CheckFront"))
    End Sub

    <Fact>
    Public Sub Test_SummaryShowsScoreOfSetWithOneCard()
        UseCard(2, "front", "back")
        Dim Test As Test = Global.TelriNia.DiscoveryFlashCards.My.MyProject.Forms.Test
        Using New DialogAnswer(DialogResult.No)
            Test.Show()
            ' "BACK" differs from the card's "back" only in case, yet with ExactAnsCheckBox
            ' checked it must still score 1 of 1.
            Test.AnswerTextBox.Text = "BACK"
            Test.ExactAnsCheckBox.Checked = True
            Click(Test, "CheckAnsButton_Click")
            Click(Test, "NextButton_Click")
        End Using
        Assert.Equal(1, Test.Score)
        Assert.Equal(1, Test.PossibleScore)
    End Sub

    <Fact>
    Public Sub CheckForUpdates_ComparesLatestVersionAndFailsWithoutFile()
        Dim info As String = Path.Combine(Folder, "ProgramInfo.ini")
        INI.SetValue(info, "StudyFlashCards", "LatestVersion", "2.0.0.0")
        ' A file URI lets WebClient read the local INI file as a download.
        Dim found = CheckForUpdates.Check(New Uri(info).AbsoluteUri, "StudyFlashCards", "1.0.0.0")
        Assert.Equal(CheckForUpdates.UpdateInfo.StatusData.UpdateAvailable, found.Status)
        ' Equal versions must give NoUpdateAvailable, since only a strictly newer version counts.
        Assert.Equal(CheckForUpdates.UpdateInfo.StatusData.NoUpdateAvailable, CheckForUpdates.Check(New Uri(info).AbsoluteUri, "StudyFlashCards", "2.0.0.0").Status)
        ' A file that does not exist must fail at the download step.
        Dim missing = CheckForUpdates.Check(New Uri(info & ".none").AbsoluteUri, "StudyFlashCards", "1.0.0.0")
        Assert.Equal(CheckForUpdates.UpdateInfo.MoreInfoData.ReasonData.XMLDownloadFailure, missing.MoreInfo.Reason)
    End Sub

    <Fact>
    Public Sub FileAssociation_CreatesAndRemovesType()
        Dim actions() As FileAction = {New FileAction("open", "prog ""%1""", "Open", True)}
        Dim old As String = FileAssociation.CreateFileAssociation(".bsfctest", "BsfcTestFile", "Test Set", "prog,0", actions)
        Assert.Equal("UnassociatedFileType", old)
        Assert.Equal("BsfcTestFile", Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Classes\.bsfctest").GetValue(""))
        ' old is "UnassociatedFileType", not Nothing, so the removal writes that text back to
        ' .bsfctest instead of deleting the key. Only the type key is checked as gone.
        FileAssociation.RemoveFileAssociation(".bsfctest", old, "BsfcTestFile")
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Classes\BsfcTestFile"))
    End Sub

End Class
