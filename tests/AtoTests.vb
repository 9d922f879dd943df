Public Class AtoTests
    Inherits WithDoser

    <Fact>
    Public Sub AtoSettingsSavedAreReadBack()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.NumericUpDown25.Value = 42
        form.CheckBox1.Checked = True
        form.ComboBox32.SelectedIndex = 3
        ' 425 minutes after midnight is 7 h 5 min. It is saved as "425" in register 1700 and shown
        ' as "07:05" after the read.
        form.DateTimePicker35.Value = Today.AddMinutes(425)
        Click(form.Button15)
        Assert.Equal("42", doser.Register(128))
        Assert.Equal("425", doser.Register(1700))
        Assert.Contains("ATO/Temp settings saved", form.RTB1.Text)

        form.NumericUpDown25.Value = 1
        form.CheckBox1.Checked = False
        form.ComboBox32.SelectedIndex = 0
        form.DateTimePicker35.Value = Today
        Click(form.Button117)
        Assert.Equal(42D, form.NumericUpDown25.Value)
        Assert.True(form.CheckBox1.Checked)
        Assert.Equal(3, form.ComboBox32.SelectedIndex)
        Assert.Equal("07:05", form.DateTimePicker35.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub TemperatureLimitsSavedInFahrenheitShowInFahrenheitAfterConnect()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.ComboBox31.SelectedIndex = 1
        form.NumericUpDown26.Value = 77
        form.NumericUpDown27.Value = 86
        Click(form.Button47)
        ' 77 and 86 ºF are 25 and 30 ºC, so the registers hold these times ten. Register 560 keeps
        ' the Fahrenheit choice that the reconnect below restores.
        Assert.Equal("250", doser.Register(546))
        Assert.Equal("300", doser.Register(548))
        Assert.Equal("1", doser.Register(560))
        form.Close()

        form = Connect(doser)
        Assert.Equal(1, form.ComboBox31.SelectedIndex)
        Assert.Equal(77D, form.NumericUpDown26.Value)
        Assert.Equal(86D, form.NumericUpDown27.Value)
        Assert.EndsWith("ºF", form.Label42.Text)
        form.Close()
    End Sub

End Class
