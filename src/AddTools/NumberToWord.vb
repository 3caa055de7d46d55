' Converts a Long to English words by splitting it into three-digit groups for billions, millions,
' thousands and units. Each nonzero group is written as hundreds, tens and ones followed by its
' scale word, and all the words are joined with spaces. A negative number gets "Minus " and
' recurses on its absolute value.
Namespace Global.TelriNia.AddTools

    ''' <summary>
    ''' Writes a whole number in English words, such as "One Hundred Twenty Three".
    ''' </summary>
    Public Class NumberToWord

        Private Shared ReadOnly Ones() As String = {"Zero", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
            "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
        Private Shared ReadOnly Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
        Private Shared ReadOnly Scales() As String = {"Billion", "Million", "Thousand", ""}
        Private Shared ReadOnly ScaleValues() As Long = {1000000000, 1000000, 1000, 1}

        Public Shared Function Convert(ByVal Number As Long) As String
            If Number < 0 Then Return "Minus " & Convert(-Number)
            If Number = 0 Then Return Ones(0)
            Dim words As New List(Of String)
            For i As Integer = 0 To Scales.Length - 1
                ' Trace 1002015: the billion group is 0 and skipped, then the groups 1, 2 and 15
                ' give "One Million Two Thousand Fifteen".
                Dim part As Integer = CInt((Number \ ScaleValues(i)) Mod 1000)
                If part = 0 Then Continue For
                If part >= 100 Then words.Add(Ones(part \ 100) & " Hundred")
                part = part Mod 100
                ' Below 20 the Ones table holds the word itself, such as "Fifteen". From 20 up the
                ' tens word comes first, then any remaining digit.
                If part >= 20 Then
                    words.Add(Tens(part \ 10))
                    part = part Mod 10
                End If
                If part > 0 Then words.Add(Ones(part))
                If Scales(i) <> "" Then words.Add(Scales(i))
            Next
            Return String.Join(" ", words)
        End Function

    End Class

End Namespace
