' Shows an About-style window: on load it sets the title to "About" plus the application title, or
' to the assembly name without extension when that title is empty. The OK button closes the
' window.
Option Compare Text
Public NotInheritable Class firmware

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)

    End Sub

    ''' <summary>
    ''' Has no Handles clause; OKButton_Click_1 is the handler attached to OKButton.Click.
    ''' </summary>
    Private Sub OKButton_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub TextBoxDescription_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub LabelCompanyName_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub LabelVersion_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub LabelProductName_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub OKButton_Click_1(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
