Imports TelriNia.AddTools

''' <summary>
''' Integer settings over INI.GetValue and INI.SetValue. The section defaults to "Settings".
''' </summary>
Public Class INIData

    Public Shared Function GetSetting(ByVal FilePath As String, ByVal KeyName As String, _
                                      Optional ByVal DefaultValue As Integer = 0, Optional ByVal SectionName As String = "Settings") As Integer

        ' A key present with an empty value gives "", and the conversion then throws.
        Return CType(INI.GetValue(FilePath, SectionName, KeyName, CType(DefaultValue, String)), Integer)

    End Function

    Public Shared Function SetSetting(ByVal FilePath As String, ByVal KeyName As String, ByVal KeyValue As Integer, Optional ByVal SectionName As String = "Settings") As Boolean

        Return INI.SetValue(FilePath, SectionName, KeyName, CType(KeyValue, String))

    End Function

End Class
