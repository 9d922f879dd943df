''' <summary>
''' Opens the firmware form, lets pending window messages run, then checks that Label1 shows its
''' non-empty "Label1.Text" resource string and that the title reads "About DrasaRex".
''' </summary>
Public Class AboutTests

    <Fact>
    Public Sub AboutBoxShowsTheTextOfItsResources()
        Dim about As New firmware()
        about.Show()
        Application.DoEvents()
        Dim fromResx As String = New System.ComponentModel.ComponentResourceManager(GetType(firmware)).GetString("Label1.Text")
        Assert.False(String.IsNullOrEmpty(fromResx))
        Assert.Equal(fromResx, about.Label1.Text)
        Assert.Equal("About DrasaRex", about.Text)
        about.Close()
    End Sub

End Class
