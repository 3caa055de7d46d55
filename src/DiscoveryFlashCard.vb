''' <summary>
''' Holds one card of a set file in memory and writes each change straight back through
''' Data.SetValue to the card's "CardN" section. The constructors read InUse and, only for an in-use
''' card, its FrontText, BackText and AddInfo. The text properties translate between the stored
''' form, which uses Chr(22) for line breaks and "sqrt" for the root sign, and the displayed form.
''' </summary>
Public Class DiscoveryFlashCard

    Private CardNumber As Integer
    Private SetPath As String
    Private CardFrontText As String = ""
    Private CardBackText As String = ""
    Private CardAdditionalInfo As String = ""
    ''' <summary>
    ''' Kept as the string read from the file; the InUse getter converts it to Boolean, which throws
    ''' for text that isn't "True", "False" or a number, such as the message Data.GetValue returns
    ''' for a missing set.
    ''' </summary>
    Private CardInUse As String

    Public Property InUse() As Boolean
        Get
            Return CardInUse
        End Get
        Set(ByVal value As Boolean)
            CardInUse = value
            ' The Boolean is stored as "True" or "False", the exact forms CheckFile accepts.
            Data.SetValue(SetPath, "Card" & CardNumber, "InUse", value)
        End Set
    End Property
    
    Public ReadOnly Property CardNumb() As Integer
        Get
            Return CardNumber
        End Get
    End Property

    Public Property Front() As String
        Get
            ' The decoded text is written back into the cache, so later reads find nothing left to
            ' replace; an empty or Nothing field gives "".
            If CardFrontText <> Nothing Then
                CardFrontText = CardFrontText.Replace(Chr(22), vbNewLine)
                CardFrontText = CardFrontText.Replace("sqrt", "√")
                Return CardFrontText
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            If value = Nothing Then value = ""
            ' vbNewLine is replaced first so a CRLF pair becomes one marker, then lone CR or LF:
            ' "a" CRLF "b" LF "c" is stored as "a", Chr(22), "b", Chr(22), "c".
            value = value.Replace(vbNewLine, Chr(22))
            value = value.Replace(vbCr, Chr(22))
            value = value.Replace(vbLf, Chr(22))
            ' Because the getter turns every "sqrt" into the root sign, text typed as "sqrt" reads
            ' back as √.
            value = value.Replace("√", "sqrt")
            CardFrontText = value
            ' The cache holds the encoded form until the next get decodes it.
            Data.SetValue(SetPath, "Card" & CardNumber, "FrontText", value)
        End Set
    End Property

    Public Property Back() As String
        Get
            If CardBackText <> Nothing Then
                CardBackText = CardBackText.Replace(Chr(22), vbNewLine)
                CardBackText = CardBackText.Replace("sqrt", "√")
                Return CardBackText
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            If value = Nothing Then value = ""
            value = value.Replace(vbNewLine, Chr(22))
            value = value.Replace(vbCr, Chr(22))
            value = value.Replace(vbLf, Chr(22))
            value = value.Replace("√", "sqrt")
            CardBackText = value
            Data.SetValue(SetPath, "Card" & CardNumber, "BackText", value)
        End Set
    End Property

    Public Property AdditionalInfo() As String
        Get
            If CardAdditionalInfo <> Nothing Then
                CardAdditionalInfo = CardAdditionalInfo.Replace(Chr(22), vbNewLine)
                CardAdditionalInfo = CardAdditionalInfo.Replace("sqrt", "√")
                Return CardAdditionalInfo
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            If value = Nothing Then value = ""
            value = value.Replace(vbNewLine, Chr(22))
            value = value.Replace(vbCr, Chr(22))
            value = value.Replace(vbLf, Chr(22))
            value = value.Replace("√", "sqrt")
            CardAdditionalInfo = value
            Data.SetValue(SetPath, "Card" & CardNumber, "AddInfo", value)
        End Set
    End Property

#Region "Constructors"
    Sub New(ByVal CardNumb As Integer)
        CardNumber = CardNumb
        ' SetPath is fixed here, so changing OpenSet later doesn't redirect this card's writes.
        SetPath = AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc"
        CardInUse = Data.GetValue(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", ("Card" & CardNumber), "InUse")
        ' Cards not in use keep empty text, so their stored front, back and extra info are never
        ' read.
        If CardInUse = "True" Then
            CardFrontText = Data.GetValue(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "Card" & CardNumb, "FrontText")
            CardBackText = Data.GetValue(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "Card" & CardNumb, "BackText")
            CardAdditionalInfo = Data.GetValue(AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc", "Card" & CardNumb, "AddInfo")
        End If
    End Sub

    Sub New(ByVal CardNumb As Integer, ByVal FilePath As String)
        CardNumber = CardNumb
        SetPath = FilePath
        CardInUse = Data.GetValue(FilePath, "Card" & CardNumber, "InUse")
        CardFrontText = ""
        CardBackText = ""
        CardAdditionalInfo = ""
        If CardInUse = "True" Then
            CardFrontText = Data.GetValue(FilePath, "Card" & CardNumb, "FrontText")
            CardBackText = Data.GetValue(FilePath, "Card" & CardNumb, "BackText")
            CardAdditionalInfo = Data.GetValue(FilePath, "Card" & CardNumb, "AddInfo")
        End If
    End Sub
#End Region

End Class
