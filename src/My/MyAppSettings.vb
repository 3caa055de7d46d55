' Declares an empty, non-inheritable friend class inside the My namespace.
Namespace My
    Friend NotInheritable Class MyAppSettings
    End Class
End Namespace
