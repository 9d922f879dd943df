Public Class AwcTests
    Inherits WithDoser

    <Fact>
    Public Sub WaterChangeSavedIsReadBack()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.NumericUpDown31.Value = 200
        form.NumericUpDown32.Value = 168
        form.CheckBox67.Checked = True
        form.NumericUpDown50.Value = 30
        form.NumericUpDown51.Value = 60
        Click(form.Button67)
        Assert.Equal("1", doser.Register(92))
        Assert.Equal("0", doser.Register(70))
        Assert.Equal("1000", doser.Register(94))
        Assert.Equal("1000", doser.Register(900))
        Assert.Equal("1430", doser.Register(496))

        ' Every control is changed first, so each asserted value below can only come from the read
        ' that Button66 performs. CheckBox51 ends unticked because it was not ticked when saved.
        form.NumericUpDown32.Value = 0
        form.NumericUpDown31.Value = 1
        form.CheckBox51.Checked = True
        form.NumericUpDown50.Value = 1
        Click(form.Button66)
        Assert.Equal(200D, form.NumericUpDown31.Value)
        Assert.Equal(168D, form.NumericUpDown32.Value)
        Assert.Equal("84", form.Label232.Text)
        Assert.True(form.CheckBox67.Checked)
        Assert.False(form.CheckBox51.Checked)
        Assert.Equal(30D, form.NumericUpDown50.Value)
        Assert.Equal(60D, form.NumericUpDown51.Value)
        form.Close()
    End Sub

    <Fact>
    Public Sub UnsetRatesAndAFullTankAreReadWithoutStopping()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        ' Registers 94 and 90 are zeroed before the read. Register 1660 still holding "0"
        ' afterwards shows that the read left it alone.
        WriteRegister(form, 94, 0)
        WriteRegister(form, 90, 0)
        Click(form.Button66)
        Assert.Equal("0", doser.Register(1660))
        form.NumericUpDown31.Value = form.NumericUpDown31.Maximum
        form.NumericUpDown32.Value = 70
        Assert.Equal(form.NumericUpDown31.Maximum, form.NumericUpDown31.Value)
        Assert.Equal(FormatNumber(10, 2), form.Label226.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub DcPumpCalibrationShowsTheRunTimeAndEachTestNamesItsPump()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        Click(form.Button128)
        Assert.Equal("1", doser.Register(120))
        Assert.Contains("Fill cylinder up to 1000ml", form.RTB1.Text)
        ' Pump lets about 1.5 s of timers and messages run between start and stop. The asserted
        ' range of 1.4 to 2.5 leaves slack for slow message handling.
        Pump(1500)
        Click(form.Button128)
        Assert.Equal("0", doser.Register(120))
        Assert.Equal("Start calibration", form.Button128.Text)
        Assert.InRange(Val(form.Label332.Text), 1.4, 2.5)
        ' Clearing the label proves that Button130 computes the run time again rather than leaving
        ' the old text in place.
        form.Label332.Text = ""
        Click(form.Button130)
        Assert.InRange(Val(form.Label332.Text), 1.4, 2.5)

        ' With CheckBox67 ticked, each test button logs a line that starts with its pump's name.
        form.CheckBox67.Checked = True
        Click(form.Button124)
        Assert.StartsWith("DC#1 ", form.RTB1.Text)
        Click(form.Button126)
        Assert.StartsWith("DC#2 ", form.RTB1.Text)
        form.Close()
    End Sub

End Class
