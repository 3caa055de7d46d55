' Runs the About dialog. On load it fills the title and labels from the assembly information. The
' title-bar help button and the F1 key open the help file, and OK closes the form.
Imports System
Imports System.IO
Imports System.ComponentModel
Imports TelriNia.AddTools


Partial Public NotInheritable Class AboutBox
    Private Sub AboutBox_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' Opens the compiled help file from the application directory at its default page, with no
        ' topic given.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm")
    End Sub

    Private Sub AboutBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                ' Unlike the help button, F1 opens a specific topic whose name comes from the
                ' HelpTopics/Welcome entry of AppSettings.ini. Setting Handled stops the key from
                ' being processed further.
                Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "/Discovery FlashCards Help.chm", HelpNavigator.Topic, INI.GetValue(My.Application.Info.DirectoryPath & "\AppSettings.ini", "HelpTopics", "Welcome", "False"))
                e.Handled = True
        End Select
    End Sub

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' When the assembly has no Title attribute, the assembly name is used instead, minus any
        ' extension.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
