' Reads, checks and writes flashcard set files kept as INI data, and exports a set's in-use cards
' to CSV. Each access first goes through DetermineDataStructureType, which classifies the file and
' may swap a missing ".bsfc" path for its ".bsfci" twin. The BDCSReference wrappers then hand off
' to INIData or INI only when the file is type 3. CheckFile adds validation and repair dialogs on
' top of that classification. NumberCards and ExportToCSV default to the set named by
' AppSettings.SetsPath and AppSettings.OpenSet.
Imports TelriNia.AddTools

Public Class Data

    ''' <summary>
    ''' "OpenSet" is a marker, not a file name: it is replaced by SetsPath\OpenSet.bsfc, so a caller
    ''' can't pass the literal path "OpenSet".
    ''' </summary>
    Public Shared Property NumberCards(Optional ByVal FilePath As String = "OpenSet") As Integer
        Get
            If FilePath = "OpenSet" Then
                FilePath = AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc"
            End If
            ' Goes through Data.GetSetting, so a missing file shows a message box and gives 0
            ' rather than throwing.
            Return GetSetting(FilePath, "#ofCards")
        End Get
        Set(ByVal value As Integer)
            If FilePath = "OpenSet" Then
                FilePath = AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc"
            End If
            SetSetting(FilePath, "#ofCards", value)
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 for no file, 1 for a file whose "#ofCards" in section Settings is 0 or absent, and
    ''' 3 for an INI set; 2 is never returned here. FilePath is ByRef, so callers continue with the
    ''' resolved path.
    ''' </summary>
    Public Shared Function DetermineDataStructureType(ByRef FilePath As String, Optional ByVal Silent As Boolean = False) As Integer
        If IO.File.Exists(FilePath) Then
            ' An absent key yields the default 0, so a file that isn't a set lands in case 1; an
            ' empty value would throw from the integer conversion instead.
            If INIData.GetSetting(FilePath, "#ofCards") <> 0 Then
                Return 3 'INI Data Structure
            Else
                Return 1 'Original (Unknown Data Structure), Invalid File
            End If
        ElseIf IO.File.Exists(FilePath & "i") Then
            FilePath = FilePath & "i"
            Return 3 'INI Data Structure
        Else
            ' Silent callers such as CheckFile handle the 0 themselves.
            If Not (Silent) Then MsgBox("Not a valid Set:" & vbNewLine & vbNewLine & "File: " & vbTab & FilePath & vbNewLine & vbNewLine & "Note: if you add a ""i"" to the file above they were also not found.")
            Return 0 'No File Found
        End If
    End Function


    ''' <summary>
    ''' Returns True when the set is usable or was created or rebuilt, and False otherwise. Problems
    ''' are thrown as BSFCException and routed by message text, so the thrown strings must match the
    ''' Case labels below; other exception types pass through uncaught.
    ''' </summary>
    Friend Shared Function CheckFile(ByVal FilePath As String) As Boolean
        Try
            ' Passing the ByVal FilePath on ByRef lets this local copy switch to the ".bsfci" path
            ' before the reads that follow.
            Select Case DetermineDataStructureType(FilePath, True)
                Case 0
                    Throw New BSFCException("File Not Found")
                Case 3
                    ' NumberCards gets the real path, so the "OpenSet" marker is bypassed; a
                    ' "#ofCards" of 3 checks sections Card1 to Card3.
                    If NumberCards(FilePath) = 0 Then Throw New BSFCException("Invalid Set File")
                    For i = 1 To NumberCards(FilePath)
                        ' Each card's InUse must read exactly "True" or "False"; any other value,
                        ' such as "true", marks the whole file invalid.
                        If Not INI.GetValue(FilePath, "Card" & i, "InUse") = "True" And Not INI.GetValue(FilePath, "Card" & i, "InUse") = "False" Then
                            Throw New BSFCException("Invalid Set File")
                        End If
                    Next
                    ' Only version 1 is accepted; the inner exception carries the version found so
                    ' the message below can show it.
                    Dim CurrentVer As Integer = INIData.GetSetting(FilePath, "Version", , "Settings")
                    If Not CurrentVer = 1 Then
                        Throw New BSFCException("Invalid Version", New BSFCException(CurrentVer))
                    End If
                    Return True
                Case 1
                    Throw New BSFCException("Invalid Set File")
                ' Never produced by DetermineDataStructureType, so this branch leaves the
                ' function's default False.
                Case 2
                    'This is reserved in the event the file structure is changed again to the DataBound version.
            End Select
        Catch ex As BSFCException
            Select Case ex.Message
                Case "File Not Found"
                    ' Any dialog result other than OK or Cancel leaves the default False.
                    Select Case CreateNewSet.ShowDialog()
                        Case DialogResult.OK
                            CheckFile = True
                        Case DialogResult.Cancel
                            CheckFile = False
                    End Select
                Case "Invalid Set File"
                    Dim Result As MsgBoxResult = MsgBox("The File Specified is not valid or has become corrupt." & vbNewLine & vbNewLine & _
                    "File:   " & FilePath & vbNewLine & vbNewLine & _
                    "Would you like to restructure it in a format useful to this program?" & vbNewLine & vbNewLine & _
                    "Note: Selecting Yes will wipe out the current data in the file.", _
                    MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Discovery FlashCards: Invalid Set")
                    If Result = MsgBoxResult.Yes Then
                        ' A cancelled InputBox gives an empty string, which fails the conversion
                        ' and so also uses 100.
                        Dim cardnum As String = InputBox("Please enter the number of cards for the below set." & vbNewLine & vbNewLine & vbTab & IO.Path.GetFileNameWithoutExtension(FilePath) & vbNewLine & vbNewLine & "Note: If you insert a non-valid answer, then 100 will be used.", _
                                                         "Discovery FlashCards: Number of Cards for Restructure", "100")
                        Dim cards As Integer
                        Try
                            cards = CType(cardnum, Integer)
                        Catch ex2 As Exception
                            cards = 100
                        End Try
                        ' The old file is deleted before the rebuild, so its data is gone even if
                        ' creation then fails.
                        IO.File.Delete(FilePath)
                        ' CreateINISet adds ".bsfci" itself, so it is handed the path without one.
                        CreateNewSet.CreateINISet(IO.Path.ChangeExtension(FilePath, Nothing), cards)
                        CheckFile = True
                    Else
                        CheckFile = False
                    End If
                ' The function returns its default False after this message.
                Case "Invalid Version"
                    MsgBox("The Specified file is not compatible with this version of Discovery FlashCards." & vbNewLine & vbNewLine & _
                        "Please use the version that it was created with." & vbNewLine & vbNewLine & _
                        "It is compatible with Discovery FlashCards version " & ex.InnerException.Message & vbNewLine & vbNewLine & _
                        "The set was not loaded", MsgBoxStyle.Exclamation, "Discovery FlashCards: Invalid Set Version")
            End Select
        End Try
    End Function

#Region "BDCSReference"
    ''' <summary>
    ''' These four wrappers resolve the path, with a message box if it is missing, and touch the
    ''' file only for type 3; otherwise GetSetting gives 0 and the setters give False.
    ''' </summary>
    Public Shared Function GetSetting(ByVal FilePath As String, ByVal KeyName As String) As Integer
        Dim DataType As Integer = DetermineDataStructureType(FilePath)
        If DataType = 3 Then
            Return INIData.GetSetting(FilePath, KeyName)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' For a non-INI file the error sentence is returned as the value, so callers comparing against
    ''' "True" see a card not in use.
    ''' </summary>
    Public Shared Function GetValue(ByVal FilePath As String, ByVal SectionName As String, ByVal KeyName As String) As String
        Dim DataType As Integer = DetermineDataStructureType(FilePath)
        If DataType = 3 Then
            ' A missing key reads as "False", which callers treat as a card not in use.
            Return INI.GetValue(FilePath, SectionName, KeyName, "False")
        Else
            Return "Not a valid Set:" & vbNewLine & vbNewLine & "File: " & vbTab & FilePath
        End If
    End Function

    Public Shared Function SetSetting(ByVal FilePath As String, ByVal KeyName As String, ByVal KeyValue As Integer) As Boolean
        Dim DataType As Integer = DetermineDataStructureType(FilePath)
        If DataType = 3 Then
            Return INIData.SetSetting(FilePath, KeyName, KeyValue)
        Else
            Return False
        End If
    End Function

    Public Shared Function SetValue(ByVal FilePath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal KeyValue As String) As Boolean
        Dim DataType As Integer = DetermineDataStructureType(FilePath)
        If DataType = 3 Then
            Return INI.SetValue(FilePath, SectionName, KeyName, KeyValue)
        Else
            Return False
        End If
    End Function
#End Region

    ''' <summary>
    ''' FilePath is untyped, so it arrives as Object. True is returned only when a file was written;
    ''' the no-card and IOException paths fall through to the default False.
    ''' </summary>
    Public Shared Function ExportToCSV(ByVal FilePath) As Boolean
        Try
            Dim cards As String = ""
            Dim n As Integer = 0
            ' Reads from the open set, not from FilePath, which is only the output.
            For i As Integer = 1 To NumberCards
                If GetValue(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "Card" & i, "InUse") = "True" Then
                    n += 1
                    ' Labels count only in-use cards: if cards 1 and 3 are in use and card 2 is
                    ' not, the rows take n = 1 and n = 2.
                    cards &= """Card " & NumberToWord.Convert(n) & ""","
                    ' Text comes straight from the file, so line breaks stay as Chr(22) and roots
                    ' stay as "sqrt" in the export. Quotes inside a field are doubled, as CSV wants.
                    cards &= """" & GetValue(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "Card" & i, "FrontText").Replace("""", """""") & ""","
                    cards &= """" & GetValue(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "Card" & i, "BackText").Replace("""", """""") & """"
                    cards &= vbNewLine
                End If
            Next
            ' The target is replaced only when at least one row was built, so an existing CSV
            ' survives an empty set.
            If n > 0 Then
                IO.File.Delete(FilePath)
                IO.File.WriteAllText(FilePath, cards, System.Text.Encoding.Default)
                Return True
            Else
                If Not IO.File.Exists(FilePath) Then
                    MsgBox("The .csv file could not be created because no card in the set was in use.", MsgBoxStyle.Information, "Discovery FlashCards: No Card InUse")
                Else
                    MsgBox("The .csv file could not be created because no card in the set was in use." & vbNewLine & vbNewLine & _
                        "The file: """ & FilePath & """ already existed and was left unchanged", MsgBoxStyle.Information, "Discovery FlashCards: No Card InUse")
                End If
            End If
        Catch ex As IO.IOException
            ' Shows the IO error text with the program name in place of "The process".
            MsgBox(ex.Message.Replace("The process", "Discovery FlashCards"))
        End Try
    End Function

End Class
