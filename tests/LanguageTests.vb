Imports System.IO

''' <summary>
''' Checks that the language chosen in language.ini or in the combo box sets captions and messages
''' from the language INI files. ChooseAtStart writes the choice after FirstStart has removed old
''' INI files, so the new form reads it when it loads. Text fetches the expected strings from the
''' same files the program uses.
''' </summary>
Public Class LanguageTests
    Inherits WithDoser

    Private Shared Function Text(ByVal file As String, ByVal section As String, ByVal key As String) As String
        ' An empty default plus this assertion makes a missing key fail the test instead of
        ' matching an empty caption.
        Dim value As String = New IniFile(Path.Combine(AppFolder, file)).GetString(section, key, "")
        Assert.NotEqual("", value)
        Return value
    End Function

    Private Shared Sub ChooseAtStart(ByVal language As Integer)
        FirstStart()
        Call New IniFile(Path.Combine(AppFolder, "language.ini")).WriteString("Settings", "language", language)
    End Sub

    <Fact>
    Public Sub PolishStartShowsPolishCaptionsAndMessages()
        ChooseAtStart(1)
        Dim form As Form1 = StartForm()
        Assert.Equal(Text("polish.ini", "Language", "Connect"), form.Button2.Text)
        Assert.Equal(Text("polish.ini", "Language", "Language2"), form.ComboBox44.SelectedItem)
        form.ComboBox1.Text = doser.Port
        Click(form.Button2)
        Assert.Contains(Text("custom.ini", "Info", "Attemptingtoconnect"), form.RTB1.Text)
        Assert.Contains(Text("custom.ini", "Info", "Connectedrefreshed"), form.RTB1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub FrenchStartShowsFrenchCaptions()
        ChooseAtStart(2)
        Dim form As Form1 = StartForm()
        Assert.Equal(Text("french.ini", "Language", "Connect"), form.Button2.Text)
        Assert.Equal(Text("french.ini", "Language", "Language3"), form.ComboBox44.SelectedItem)
        ' The language combo box offers exactly three languages.
        Assert.Equal(3, form.ComboBox44.Items.Count)
        form.Close()
    End Sub

    <Fact>
    Public Sub ChosenLanguageLastsAcrossRestarts()
        FirstStart()
        Dim form As Form1 = StartForm()
        form.ComboBox44.SelectedIndex = 1
        form.Close()
        ' Two restarts show that the choice is stored, not just kept in the running form.
        For restart As Integer = 1 To 2
            form = StartForm()
            Assert.Equal(1, form.ComboBox44.SelectedIndex)
            Assert.Equal(Text("polish.ini", "Language", "Connect"), form.Button2.Text)
            form.Close()
        Next
    End Sub

End Class
