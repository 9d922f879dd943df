Public Class ManualAndLiquidTests
    Inherits WithDoser

    <Fact>
    Public Sub PumpsRunOneAtATime()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        Click(form.PictureBox29)
        Assert.Equal("On", form.Label43.Text)
        Assert.Equal("1", doser.Register(100))
        ' While pump 1 runs, a second pump must be refused: its label stays Off and register 102
        ' is never written.
        Click(form.PictureBox30)
        Assert.Equal("Off", form.Label40.Text)
        Assert.Equal("Other pump is working now!", form.RTB1.Text)
        Assert.Null(doser.Register(102))
        Click(form.PictureBox29)
        Assert.Equal("Off", form.Label43.Text)
        Assert.Equal("0", doser.Register(100))
        form.ComboBox17.SelectedIndex = 2
        ' Choosing an item in ComboBox17 writes register 114 at once, with no button.
        Assert.Equal("255", doser.Register(114))
        form.Close()
    End Sub

    <Fact>
    Public Sub ManualDoseUsesTheStoredCalibration()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        ' With no pump chosen, a number left in the last reply is not taken as a calibration.
        WriteRegister(form, 700, 250)
        ' Reading register 700 leaves 250 in the last reply, which the dose below, with no pump
        ' chosen, must not use.
        form.TextBox11.Text = "700"
        Click(form.Button45)
        ' Index -1 clears the pump choice.
        form.ComboBox38.SelectedIndex = -1
        Click(form.Button83)
        Assert.Null(doser.Register(510))
        Assert.Null(doser.Register(514))

        form.ComboBox38.SelectedIndex = 1
        form.NumericUpDown38.Value = 5D
        Click(form.Button83)
        Assert.Equal("3", form.Label208.Text)
        ' Index 1 becomes pump 2 in register 512. The amount 5 goes to register 620, and register
        ' 514 receives 1500.
        Assert.Equal("2", doser.Register(512))
        Assert.Equal("5", doser.Register(620))
        Assert.Equal("1500", doser.Register(514))
        form.Close()
    End Sub

    <Fact>
    Public Sub CalibrationStopwatchGivesTheFlow()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.CheckBox41.Checked = True
        form.ComboBox13.SelectedIndex = 2
        form.ComboBox14.SelectedIndex = 0
        Click(form.Button37)
        Assert.Equal("2", doser.Register(1676))
        ' Pump lets about 2 s pass, so the stopwatch must read between 1 and 3 seconds.
        Pump(2000)
        Click(form.Button38)
        Dim seconds As Double = CDbl(form.Label208.Text)
        Assert.InRange(seconds, 1.0, 3.0)
        ' The flow is 600 divided by the measured seconds, compared to three decimals.
        Assert.Equal(600 / seconds, CDbl(form.Label211.Text), 3)
        Pump(500)
        ' Letting time pass after the stop must not change the shown time.
        Assert.Equal(seconds, CDbl(form.Label208.Text))
        form.Close()
    End Sub

    <Fact>
    Public Sub LiquidNameShowsOnItsLabelsAndSurvivesARestart()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.ComboBox40.SelectedIndex = 0
        form.TextBox12.Text = "Calcium"
        Click(form.Button105)
        Assert.Equal("99", doser.Register(80))
        Assert.Contains("pump1=Calcium", IO.File.ReadAllText(doser.StateFile("names.txt")))
        For Each label As Control In {form.Label159, form.Label247, form.Label288, form.Label311, form.CheckBox6}
            Assert.Equal("Calcium", label.Text)
        Next
        form.Close()
        ' A new form that has not connected still shows the name, so the name survives a restart.
        form = StartForm()
        Assert.Equal("Calcium", form.Label159.Text)
        Assert.Equal("Calcium", form.CheckBox6.Text)
        Assert.Equal("Calcium", form.Label247.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub RefillThenReadSettingsShowsWhatIsLeft()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.CheckBox7.Checked = True
        form.TextBox2.Text = "500"
        Click(form.Button17)
        ' The refill of 500 is sent times ten to registers 522 and 532, and register 652 is
        ' written as 0.
        Assert.Equal("5000", doser.Register(522))
        Assert.Equal("5000", doser.Register(532))
        Assert.Equal("0", doser.Register(652))
        Click(form.Button113)
        ' After the read, Label192, Label55 and Label135 show 500 and Label145 shows 1.
        Assert.Equal("500", form.Label192.Text)
        Assert.Equal("500", form.Label55.Text)
        Assert.Equal("1", form.Label145.Text)
        Assert.Equal("500", form.Label135.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub StirrerSettingsAreSavedAndRead()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.ComboBox43.SelectedIndex = 1
        form.ComboBox45.SelectedIndex = 3
        form.NumericUpDown44.Value = 30D
        Click(form.Button132)
        ' Index 1 of ComboBox43 is saved as 0, and index 3 of ComboBox45 as 3.
        Assert.Equal("0", doser.Register(930))
        Assert.Equal("3", doser.Register(1822))
        form.ComboBox43.SelectedIndex = 0
        form.ComboBox45.SelectedIndex = 0
        form.NumericUpDown44.Value = 0D
        Click(form.Button133)
        Assert.Equal(1, form.ComboBox43.SelectedIndex)
        Assert.Equal(3, form.ComboBox45.SelectedIndex)
        Assert.Equal(30D, form.NumericUpDown44.Value)
        form.Close()
    End Sub

    <Fact>
    Public Sub CalibrationIsWrittenAndChecked()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.ComboBox13.SelectedIndex = 1
        form.NumericUpDown49.Value = 50D
        Click(form.Button64)
        ' For pump index 1, a value of 50 in NumericUpDown49 stores 200 in register 142.
        Assert.Equal("200", doser.Register(142))
        ' Before any manual dose, Button42 refuses with "Calibrate firstly!" and writes nothing to
        ' register 510.
        Click(form.Button42)
        Assert.Equal("Calibrate firstly!", form.RTB1.Text)
        Assert.Null(doser.Register(510))
        form.ComboBox38.SelectedIndex = 1
        ' After a manual dose for index 1, ticking CheckBox50 shows 300 in NumericUpDown29.
        Click(form.Button83)
        form.CheckBox50.Checked = True
        Assert.Equal(300D, form.NumericUpDown29.Value)
        form.NumericUpDown29.Value = 200D
        ' After NumericUpDown29 is lowered to 200, Button48 shows "3.00" in Label208.
        Click(form.Button48)
        Assert.Equal("3.00", form.Label208.Text)
        form.NumericUpDown30.Value = 2D
        ' This time the check goes through: pump 2 in register 512, 600 in register 514 and 0 in
        ' register 510.
        Click(form.Button42)
        Assert.Equal("2", doser.Register(512))
        Assert.Equal("600", doser.Register(514))
        Assert.Equal("0", doser.Register(510))
        form.Close()
    End Sub

    <Fact>
    Public Sub PresetNameAndLowLevelAlarmAreSent()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.CheckBox46.Checked = True
        ' Choosing preset 3 sends it to register 84 at once and renames the group box and the
        ' label.
        form.ComboBox22.SelectedIndex = 3
        Assert.Equal("3", doser.Register(84))
        Assert.Equal("#3 - Liquid 3", form.GroupBox5.Text)
        Assert.Equal("Liquid 3", form.Label245.Text)
        form.NumericUpDown28.Value = 20D
        form.CheckBox48.Checked = True
        Click(form.Button41)
        ' The low-level alarm sends its level of 20 and its ticked box as 1.
        Assert.Equal("20", doser.Register(540))
        Assert.Equal("1", doser.Register(542))
        form.NumericUpDown37.Value = 7D
        form.NumericUpDown36.Value = 45D
        Click(form.Button81)
        ' Zeroing both spinners before Button82 proves that the values come from the read.
        form.NumericUpDown37.Value = 0D
        form.NumericUpDown36.Value = 0D
        Click(form.Button82)
        Assert.Equal(7D, form.NumericUpDown37.Value)
        Assert.Equal(45D, form.NumericUpDown36.Value)
        form.Close()
    End Sub

End Class
