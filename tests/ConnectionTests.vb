Public Class ConnectionTests
    Inherits WithDoser

    <Fact>
    Public Sub ConnectReadsTheSettingsOfTheDoser()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        Assert.True(form.SerialPort1.IsOpen)
        Assert.Contains("Connected and settings refreshed", form.RTB1.Text)
        Assert.Equal(" Firmware revision:1.05", form.ToolStripStatusLabel3.Text)
        Assert.Equal(0, form.ComboBox31.SelectedIndex)
        Assert.Equal(1, form.ComboBox15.SelectedIndex)
        Assert.Equal(25D, form.NumericUpDown26.Value)
        Assert.Equal(27D, form.NumericUpDown27.Value)
        Assert.EndsWith("ºC", form.Label42.Text)
        Assert.True(form.TabPage3.Enabled)
        form.Close()
    End Sub

    <Fact>
    Public Sub ReadSettingsShowsWhatTheProgramWrote()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        WriteRegister(form, 1756, 42)
        Assert.Equal("42", doser.Register(1756))
        Click(form.Button113)
        Assert.Equal(42D, form.NumericUpDown44.Value)
        Assert.Contains("Refreshing finished", form.RTB1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub DisconnectClosesThePortAndAJobThenRefuses()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        Click(form.Button112)
        Assert.False(form.SerialPort1.IsOpen)
        Assert.True(form.Button2.Enabled)
        Assert.Contains("is closed.", form.RTB1.Text)
        form.CheckBox6.Checked = True
        Click(form.Button36)
        Assert.Equal("Connect first!", form.RTB1.Text)
        ' Register returns Nothing only for a register never written, so the refused job sent
        ' nothing.
        Assert.Null(doser.Register(150))
        form.Close()
    End Sub

    <Fact>
    Public Sub SilentDoserDisconnectsAndReadSettingsThenAsksToConnect()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        doser.Silence()
        form.TextBox11.Text = "654"
        ' The path argument matters only for a file dialog. Here the timer just answers the error
        ' box and records its text in Messages.
        ClickAnswering(form.Button45, Nothing)
        Assert.Equal({"Connection attempt error."}, Messages)
        Assert.Equal("Disconnected.", form.TSL2.Text)
        Assert.False(form.SerialPort1.IsOpen)
        ClickAnswering(form.Button113, Nothing)
        Assert.Equal("Connect first!", form.RTB1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub EmergencyConnectOpensThePortWithoutQueries()
        FirstStart()
        Dim form As Form1 = StartForm()
        form.ComboBox1.Text = doser.Port
        Click(form.Button49)
        Assert.True(form.SerialPort1.IsOpen)
        Assert.True(form.TabPage3.Enabled)
        Assert.True(form.TabPage8.Enabled)
        Assert.Contains("Emergency connect completed", form.RTB1.Text)
        ' With ComboBox31 at index 0, Button114 must give a Celsius label even though no settings
        ' were read.
        form.ComboBox31.SelectedIndex = 0
        Click(form.Button114)
        Assert.EndsWith("ºC", form.Label28.Text)
        form.Close()
    End Sub

End Class
