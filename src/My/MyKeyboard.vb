Namespace My

    Partial Friend Class MyComputer
        ''' <summary>
        ''' The Insert menus and their function keys type through this keyboard.
        ''' </summary>
        Public Shadows ReadOnly Property Keyboard As New MyKeyboard
    End Class

    ''' <summary>
    ''' Mono's Keyboard.SendKeys drops characters that no key of the layout types, such as √, ², ³
    ''' and ±. This SendKeys puts the text into the focused text box, or into the current cell of a
    ''' focused grid, as the typed keys would.
    ''' </summary>
    Friend Class MyKeyboard
        Inherits Microsoft.VisualBasic.Devices.Keyboard

        Public Shadows Sub SendKeys(ByVal keys As String)
            Dim focused As Control = Nothing
            For Each open As Form In Application.OpenForms
                If open.ContainsFocus Then focused = open
            Next
            While TypeOf focused Is ContainerControl AndAlso CType(focused, ContainerControl).ActiveControl IsNot Nothing
                focused = CType(focused, ContainerControl).ActiveControl
            End While
            Dim grid As DataGridView = TryCast(focused, DataGridView)
            If grid IsNot Nothing AndAlso grid.BeginEdit(False) Then focused = grid.EditingControl
            If TypeOf focused Is TextBoxBase Then
                CType(focused, TextBoxBase).SelectedText = keys
            Else
                MyBase.SendKeys(keys)
            End If
        End Sub

    End Class

End Namespace
