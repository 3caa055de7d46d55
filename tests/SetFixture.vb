''' <summary>
''' Each test starts on a new set of three cards, made by CreateNewSet.CreateINISet and opened as
''' the program opens it.
''' </summary>
Public MustInherit Class SetFixture
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "flashcards-" & Guid.NewGuid.ToString("N"))
    Protected ReadOnly SetFile As String

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        CreateNewSet.CreateINISet(Folder & "\Set", 3)
        SetFile = AppSettings.SetsPath & "\" & AppSettings.OpenSet & ".bsfc"
    End Sub

    Protected Sub UseCard(ByVal number As Integer, ByVal front As String, ByVal back As String)
        Dim card As New DiscoveryFlashCard(number)
        card.InUse = True
        card.Front = front
        card.Back = back
    End Sub

    Protected Shared Sub Click(ByVal form As Form, ByVal handler As String)
        form.GetType.GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
    End Sub

    Protected Shared Sub SetField(ByVal form As Form, ByVal name As String, ByVal value As Object)
        form.GetType.GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

End Class

''' <summary>
''' Answers the message boxes that open while it is in use with the given button.
''' </summary>
Public Class DialogAnswer
    Implements IDisposable

    Private WithEvents Timer As New Timer With {.Interval = 100, .Enabled = True}
    Private ReadOnly Answer As DialogResult

    Public Sub New(ByVal answer As DialogResult)
        Me.Answer = answer
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        For Each open As Form In Application.OpenForms
            If open.Modal Then open.DialogResult = Answer : Exit For
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub

End Class
