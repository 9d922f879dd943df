Imports System.IO

Public Class StartTests

    <Fact>
    Public Sub FormStartsWithAllTabsAndLoadRunsThrough()
        FirstStart()
        Dim form As Form1 = StartForm()
        Assert.Equal(8, form.TabControl1.TabPages.Count)
        Assert.Equal(40, form.ListBox1.Items.Count)
        Assert.Equal(100, form.monthday(31))
        Assert.Equal(100, form.levelofday(40))
        Assert.StartsWith("DrasaRex ", form.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub ClosingSavesLanguageAndLiquidNamesForTheNextStart()
        FirstStart()
        Dim form As Form1 = StartForm()
        ' The labels are set directly, so restoring them after the restart depends on closing the
        ' form to save their text.
        form.Label159.Text = "Calcium"
        form.Label163.Text = "Magnesium"
        form.ComboBox44.SelectedIndex = 0
        form.Close()
        ' The language setting is stored as the selected index written as text, so index 0 is
        ' saved as "0".
        Assert.Equal("0", New IniFile(Path.Combine(AppFolder, "language.ini")).GetString("Settings", "language", ""))

        form = StartForm()
        Assert.Equal("Calcium", form.Label159.Text)
        ' Label288 and Label315 must show the saved names after the restart, so a restart carries
        ' the two liquid names into other labels as well.
        Assert.Equal("Calcium", form.Label288.Text)
        Assert.Equal("Magnesium", form.Label315.Text)
        Assert.Equal(0, form.ComboBox44.SelectedIndex)
        form.Close()
    End Sub

    <Fact>
    Public Sub TimerTickPutsThePcClockIntoThePickers()
        FirstStart()
        Dim form As Form1 = StartForm()
        form.DateTimePicker3.Value = New Date(2001, 2, 3, 4, 5, 6)
        form.DateTimePicker4.Value = New Date(2001, 2, 3)
        ' Pumping for 1.5 seconds gives the timer time to tick. The range reaches five seconds
        ' back because Now is read only after the pump.
        Pump(1500)
        Assert.InRange(form.DateTimePicker3.Value, Now.AddSeconds(-5), Now.AddSeconds(1))
        Assert.Equal(Today, form.DateTimePicker4.Value.Date)
        form.Close()
    End Sub

    <Fact>
    Public Sub UserTimeKeepsThePickers()
        FirstStart()
        Dim form As Form1 = StartForm()
        ' With CheckBox4 checked, the tick must leave the picked time alone. This is the opposite
        ' case to the test above.
        form.CheckBox4.Checked = True
        form.DateTimePicker3.Value = New Date(2001, 2, 3, 4, 5, 6)
        Pump(1500)
        Assert.Equal(New Date(2001, 2, 3, 4, 5, 6).TimeOfDay, form.DateTimePicker3.Value.TimeOfDay)
        form.Close()
    End Sub

    <Fact>
    Public Sub AboutMenuOpensTheAboutBox()
        FirstStart()
        Dim form As Form1 = StartForm()
        form.AboutToolStripMenuItem.PerformClick()
        Pump()
        ' Single fails if no firmware form is open or if more than one is, so the menu must open
        ' exactly one about box.
        Dim about As firmware = Application.OpenForms.OfType(Of firmware)().Single()
        Assert.True(about.Visible)
        about.Close()
        form.Close()
    End Sub

    <Fact>
    Public Sub ExitMenuClosesTheForm()
        FirstStart()
        Dim form As Form1 = StartForm()
        form.ExitToolStripMenuItem.PerformClick()
        Pump()
        ' Exiting must dispose the form and also leave MIREREX.ini in the app folder.
        Assert.True(form.IsDisposed)
        Assert.True(File.Exists(Path.Combine(AppFolder, "MIREREX.ini")))
    End Sub

End Class
