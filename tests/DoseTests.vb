Public Class DoseTests
    Inherits WithDoser

    <Fact>
    Public Sub SaveThenReadReturnsTheDoseSettings()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        Click(form.Button35)
        form.CheckBox39.Checked = True
        form.NumericUpDown23.Value = 12.5D
        form.ComboBox11.SelectedIndex = 3
        form.DateTimePicker13.Text = "08:15"
        form.ComboBox36.SelectedIndex = 1
        Click(form.Button36)
        ' The amount 12.5 is stored as hundredths, 1250. The time 08:15 is stored as 8 × 60 + 15 =
        ' 495 minutes in register 350.
        Assert.Equal("1250", doser.Register(156))
        Assert.Equal("6", doser.Register(166))
        Assert.Equal("0", doser.Register(586))
        Assert.Equal("495", doser.Register(350))

        form.NumericUpDown23.Value = 1D
        form.ComboBox11.SelectedIndex = 0
        form.DateTimePicker13.Text = "01:00"
        form.ComboBox36.SelectedIndex = 0
        Click(form.Button35)
        Assert.Equal(12.5D, form.NumericUpDown23.Value)
        Assert.Equal(3, form.ComboBox11.SelectedIndex)
        Assert.Equal("08:15", form.DateTimePicker13.Text)
        Assert.Equal(1, form.ComboBox36.SelectedIndex)
        form.Close()
    End Sub

    <Fact>
    Public Sub ReadShowsAStoredAmountBeyondTheSpinnerAtItsLimit()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        ' 70000 is above NumericUpDown2's maximum. The read must clamp the spinner to that
        ' maximum, and the log must still show that loading finished.
        WriteRegister(form, 150, 70000)
        Click(form.Button35)
        Assert.Equal(form.NumericUpDown2.Maximum, form.NumericUpDown2.Value)
        Assert.Contains("Data loaded", form.RTB1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub ReadSettingsCountsNoDosesLeftForAZeroDose()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        ' With a zero dose, the count of doses left shows 0 and the refresh still reaches its end.
        WriteRegister(form, 150, 0)
        Click(form.Button113)
        Assert.Equal("0", form.Label134.Text)
        Assert.Contains("Refreshing finished", form.RTB1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub ReadSettingsShowsElevenDosesPerDay()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        Click(form.Button35)
        form.CheckBox8.Checked = True
        ' Index 7 of ComboBox9 is saved as 11 in register 162, and the read maps 11 back to index
        ' 7.
        form.ComboBox9.SelectedIndex = 7
        Click(form.Button36)
        Assert.Equal("11", doser.Register(162))
        form.ComboBox9.SelectedIndex = 0
        Click(form.Button113)
        Assert.Equal(7, form.ComboBox9.SelectedIndex)
        form.Close()
    End Sub

    <Fact>
    Public Sub PumpFourPreviewFollowsItsPicker()
        FirstStart()
        ' The form is started without Connect, so the preview labels are computed from the form's
        ' controls alone.
        Dim form As Form1 = StartForm()
        form.ComboBox11.SelectedIndex = 3
        form.NumericUpDown23.Value = 12D
        ' The preview label updates as soon as the controls change, with no button clicked.
        Assert.Equal("2", form.Label175.Text)
        form.DateTimePicker13.Text = "06:30"
        Assert.StartsWith(form.DateTimePicker13.Value.ToShortTimeString(), form.Label78.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub WeeklyScheduleOfPumpFiveIsSavedAndRead()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.CheckBox94.Checked = True
        form.CheckBox93.Checked = True
        form.CheckBox100.Checked = True
        Click(form.Button94)
        Assert.Equal("1", doser.Register(880))
        Assert.Equal("0", doser.Register(882))
        ' The three ticked boxes give three registers at "1". Register 882 holding "0" rather than
        ' Nothing shows that zeros are written as well.
        Assert.Equal("1", doser.Register(892))
        Assert.Equal("1", doser.Register(928))
        form.CheckBox94.Checked = False
        form.CheckBox93.Checked = False
        ' CheckBox96 was unticked when saved, so the read must clear it again.
        form.CheckBox96.Checked = True
        Click(form.Button103)
        Assert.True(form.CheckBox94.Checked)
        Assert.True(form.CheckBox93.Checked)
        Assert.False(form.CheckBox96.Checked)
        form.Close()
    End Sub

    <Fact>
    Public Sub DelayIsSentForTheChosenPump()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.ComboBox42.SelectedIndex = 2
        form.NumericUpDown41.Value = 1.5D
        Click(form.Button116)
        ' ComboBox42 is zero-based: index 2 is sent as pump 3 in register 1714 and named #3 in the
        ' log.
        Assert.Equal("3", doser.Register(1714))
        Assert.Equal("Delay for pump #3 set. Doser ready to work...", form.RTB1.Text)
        form.Close()
    End Sub

End Class
