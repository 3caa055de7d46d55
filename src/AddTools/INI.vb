Imports System.IO

Namespace Global.TelriNia.AddTools

    ''' <summary>
    ''' Reads and writes plain INI text files: "[Section]" lines, then "Key=Value" lines. Section and
    ''' key names match without regard to case, and a missing file, section or key gives the default.
    ''' </summary>
    Public Class INI

        Private Shared Function ReadLines(ByVal FilePath As String) As List(Of String)
            If Not File.Exists(FilePath) Then Return New List(Of String)
            Return New List(Of String)(File.ReadAllLines(FilePath))
        End Function

        Private Shared Function SectionName(ByVal Line As String) As String
            Line = Line.Trim
            If Line.StartsWith("[") AndAlso Line.EndsWith("]") Then Return Line.Substring(1, Line.Length - 2).Trim
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns the index of the key's line in the section, or -1. SectionEnd is set to the last
        ''' non-blank line of the section, or -1 when the section is missing.
        ''' </summary>
        Private Shared Function FindKey(ByVal Lines As List(Of String), ByVal Section As String, ByVal Key As String, ByRef SectionEnd As Integer) As Integer
            Dim inSection As Boolean = False
            SectionEnd = -1
            For i As Integer = 0 To Lines.Count - 1
                Dim name As String = SectionName(Lines(i))
                If name IsNot Nothing Then
                    inSection = String.Equals(name, Section, StringComparison.OrdinalIgnoreCase)
                    If inSection Then SectionEnd = i
                ElseIf inSection AndAlso Lines(i).Trim <> "" Then
                    SectionEnd = i
                    Dim sign As Integer = Lines(i).IndexOf("="c)
                    If sign >= 0 AndAlso String.Equals(Lines(i).Substring(0, sign).Trim, Key.Trim, StringComparison.OrdinalIgnoreCase) Then Return i
                End If
            Next
            Return -1
        End Function

        Public Shared Function GetValue(ByVal FilePath As String, ByVal Section As String, ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
            Dim lines As List(Of String) = ReadLines(FilePath)
            Dim sectionEnd As Integer
            Dim index As Integer = FindKey(lines, Section, Key, sectionEnd)
            If index < 0 Then Return DefaultValue
            Return lines(index).Substring(lines(index).IndexOf("="c) + 1).Trim
        End Function

        ''' <summary>
        ''' Replaces the key's line, adds it at the end of its section, or adds the section at the
        ''' end of the file. The file is created when it does not exist.
        ''' </summary>
        Public Shared Function SetValue(ByVal FilePath As String, ByVal Section As String, ByVal Key As String, ByVal Value As String) As Boolean
            Dim lines As List(Of String) = ReadLines(FilePath)
            Dim sectionEnd As Integer
            Dim index As Integer = FindKey(lines, Section, Key, sectionEnd)
            Dim line As String = Key & "=" & Value
            If index >= 0 Then
                lines(index) = line
            ElseIf sectionEnd >= 0 Then
                lines.Insert(sectionEnd + 1, line)
            Else
                lines.Add("[" & Section & "]")
                lines.Add(line)
            End If
            File.WriteAllText(FilePath, String.Join(vbCrLf, lines) & vbCrLf)
            Return True
        End Function

        Public Shared Function GetAllSections(ByVal FilePath As String) As String()
            Dim sections As New List(Of String)
            For Each line As String In ReadLines(FilePath)
                If SectionName(line) IsNot Nothing Then sections.Add(SectionName(line))
            Next
            Return sections.ToArray
        End Function

    End Class

End Namespace
