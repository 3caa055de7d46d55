Imports System.Runtime.InteropServices

''' <summary>
''' Integer settings over the Win32 profile calls. The section defaults to "Settings".
''' </summary>
Public Class INIData

    Declare Auto Function GetINIStringValue Lib "Kernel32.dll" Alias "GetPrivateProfileString" (ByVal lpAppName As String, _
        ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, _
        ByVal lpFileName As String) As Integer

    Declare Auto Function SetINIStringValue Lib "Kernel32.dll" Alias "WritePrivateProfileString" (ByVal lpAppName As String, _
        ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Boolean

    Public Shared Function GetSetting(ByVal FilePath As String, ByVal KeyName As String, _
                                      Optional ByVal DefaultValue As Integer = 0, Optional ByVal SectionName As String = "Settings") As Integer

        ' The API copies at most nSize-1 characters, so only four digits fit: 12345 reads as 1234.
        ' A key present with an empty value gives "", and the conversion then throws.
        Dim retchr As String = Space(5), retc As Integer, rets As Integer

        rets = Len(retchr)
        ' retc is the number of characters copied, without the terminating null.
        retc = GetINIStringValue(SectionName, KeyName, CType(DefaultValue, String), retchr, rets, FilePath)

        Return CType(Left(retchr, retc), Integer)

    End Function

    Public Shared Function SetSetting(ByVal FilePath As String, ByVal KeyName As String, ByVal KeyValue As Integer, Optional ByVal SectionName As String = "Settings") As Boolean

        Return SetINIStringValue(SectionName, KeyName, CType(KeyValue, String), FilePath)

    End Function

End Class
