' Stand-in for Microsoft Word, a host program that cannot be had here. It holds only the members
' that CheckSpell calls: a document keeps its text with Word's final paragraph mark, and
' CheckSpelling finds no words to change, so the text comes back as it went in.
Namespace Microsoft.Office.Interop.Word

    Public Class Application
        Public Property Visible As Boolean
        Public Property ShowWindowsInTaskbar As Boolean
        Public ReadOnly Property Documents As New Documents()

        Public Sub Quit(Optional ByRef SaveChanges As Object = Nothing, Optional ByRef OriginalFormat As Object = Nothing, Optional ByRef RouteDocument As Object = Nothing)
            Documents.Items.Clear()
        End Sub
    End Class

    Public Class Documents
        Friend ReadOnly Items As New System.Collections.Generic.List(Of Document)

        Public Function Add(Optional ByRef Template As Object = Nothing, Optional ByRef NewTemplate As Object = Nothing, Optional ByRef DocumentType As Object = Nothing, Optional ByRef Visible As Object = Nothing) As Document
            Dim NewDocument As New Document(Me)
            Items.Add(NewDocument)
            Return NewDocument
        End Function
    End Class

    Public Class Document
        Private ReadOnly Owner As Documents
        Friend Content As String = vbCr

        Friend Sub New(ByVal Owner As Documents)
            Me.Owner = Owner
        End Sub

        Public ReadOnly Property Words As Words
            Get
                Return New Words(Me)
            End Get
        End Property

        Public ReadOnly Property Characters As Characters
            Get
                Return New Characters(Content.Length)
            End Get
        End Property

        Public Function Range(Optional ByRef Start As Object = Nothing, Optional ByRef [End] As Object = Nothing) As Range
            Dim First As Integer = If(Start Is Nothing, 0, CInt(Start))
            Dim Last As Integer = If([End] Is Nothing, Content.Length, CInt([End]))
            Return New Range(Me, First, Last)
        End Function

        ''' <summary>
        ''' The body is empty here, so no word is ever changed. Word itself checks the document's
        ''' spelling and shows its spelling dialog, where words can be corrected.
        ''' </summary>
        Public Sub CheckSpelling(Optional ByRef CustomDictionary As Object = Nothing, Optional ByRef IgnoreUppercase As Object = Nothing, Optional ByRef AlwaysSuggest As Object = Nothing, Optional ByRef CustomDictionary2 As Object = Nothing, Optional ByRef CustomDictionary3 As Object = Nothing, Optional ByRef CustomDictionary4 As Object = Nothing, Optional ByRef CustomDictionary5 As Object = Nothing, Optional ByRef CustomDictionary6 As Object = Nothing, Optional ByRef CustomDictionary7 As Object = Nothing, Optional ByRef CustomDictionary8 As Object = Nothing, Optional ByRef CustomDictionary9 As Object = Nothing, Optional ByRef CustomDictionary10 As Object = Nothing)
        End Sub

        Public Sub Close(Optional ByRef SaveChanges As Object = Nothing, Optional ByRef OriginalFormat As Object = Nothing, Optional ByRef RouteDocument As Object = Nothing)
            Owner.Items.Remove(Me)
        End Sub
    End Class

    Public Class Words
        Private ReadOnly Document As Document

        Friend Sub New(ByVal Document As Document)
            Me.Document = Document
        End Sub

        Public ReadOnly Property First As Range
            Get
                ' Here First is an empty range at position 0, while in Word it is the range of the
                ' document's first word.
                Return New Range(Document, 0, 0)
            End Get
        End Property
    End Class

    Public Class Characters
        Public ReadOnly Property Count As Integer

        Friend Sub New(ByVal Count As Integer)
            Me.Count = Count
        End Sub
    End Class

    Public Class Range
        Private ReadOnly Document As Document
        Private ReadOnly First As Integer
        Private ReadOnly Last As Integer

        Friend Sub New(ByVal Document As Document, ByVal First As Integer, ByVal Last As Integer)
            Me.Document = Document
            Me.First = First
            Me.Last = Last
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return Document.Content.Substring(First, Last - First)
            End Get
        End Property

        Public Sub InsertBefore(ByVal Text As String)
            Document.Content = Document.Content.Insert(First, Text)
        End Sub
    End Class

End Namespace
