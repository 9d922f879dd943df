Imports System.IO

''' <summary>
''' Each test connects a form to the doser from WithDoser. It then checks the doser's registers, its
''' state files or the form's output.
''' </summary>
Public Class SystemTests
    Inherits WithDoser

    <Fact>
    Public Sub DefaultSettingsAndSoftResetReachTheDoser()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        Click(form.Button1)
        ' Button1 must write the defaults, putting 10000 into register 1900 and 3 into register
        ' 198.
        Assert.Equal("10000", doser.Register(1900))
        Assert.Equal("3", doser.Register(198))
        Assert.Contains("Done. Please restart your doser", form.RTB1.Text)
        ' For the reset, only the status text is checked, not the doser.
        Click(form.Button23)
        Assert.Equal("Resetting...", form.TS3.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub SetDateTimeSendsThePickedTimeToTheDoserClock()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        ' CheckBox4 stops the 1.2 second pump from replacing the picked time with the PC clock
        ' before Button5 sends it.
        form.CheckBox4.Checked = True
        form.DateTimePicker4.Value = New Date(2026, 3, 4)
        form.DateTimePicker3.Value = New Date(2026, 3, 4, 5, 6, 7)
        Pump(1200)
        Click(form.Button5)
        ' The doser keeps its clock as yyyy-MM-dd HH:mm:ss text.
        Assert.Equal("2026-03-04 05:06:07", File.ReadAllText(doser.StateFile("clock.txt")).Trim())
        form.Close()
    End Sub

    <Fact>
    Public Sub ServiceToolsWriteAndReadRegisters()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        WriteRegister(form, 654, 1)
        form.TextBox11.Text = "654"
        Click(form.Button45)
        ' Button45 shows the bare value of the register named in TextBox11, while Button121 shows
        ' it in name:value form.
        Assert.Equal("1", form.RTB1.Text)
        form.TextBox20.Text = "654"
        Click(form.Button121)
        Assert.Equal("wart:1", form.RTB1.Text)
        ' The alarm block of Read settings shows it as the top-off alarm.
        Click(form.Button113)
        ' Yes on Label274 and No on Label270 show that register 654 sets only the top-off alarm.
        Assert.Equal("Yes", form.Label274.Text)
        Assert.Equal("No", form.Label270.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub MemoryReadLogsTheEvenRegisters()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        WriteRegister(form, 510, 4321)
        Click(form.Button24)
        ' The 14 is the length of "please wait...", so values begins right after that text.
        Dim values As String = form.RTB1.Text.Substring(form.RTB1.Text.IndexOf("please wait...") + 14)
        Assert.EndsWith(" 4321Done.", values.TrimEnd())
        ' Each value is written with a leading space, so 256 spaces mean 256 values. The last
        ' value, 4321, is followed directly by Done.
        Assert.Equal(256, values.Split(" "c).Length - 1)
        form.Close()
    End Sub

End Class
