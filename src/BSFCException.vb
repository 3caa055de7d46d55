''' <summary>
''' Exception type for this application; each constructor only forwards its arguments to the
''' matching Exception constructor, adding no data or behavior of its own.
''' </summary>
Public Class BSFCException : Inherits Exception
    '''<summary>
    '''Creates a new instance of <see cref="BSFCException">BSFCException</see> class.
    '''</summary>
    Public Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    '''Creates a new instance of <see cref="BSFCException">BSFCException</see> class.
    '''</summary>
    '''<param name="message">The exception message.</param>
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    '''<summary>
    '''Creates a new instance of <see cref="BSFCException">BSFCException</see> class.
    '''</summary>
    '''<param name="message">The exception message.</param>
    '''<param name="inner">The inner exception.</param>
    Public Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
    End Sub
End Class
