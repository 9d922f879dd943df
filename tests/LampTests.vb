Public Class LampTests
    Inherits WithDoser

    <Fact>
    Public Sub TubeLifeDatesAreSavedEachByItsOwnBoxAndReadBack()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        Dim changed As New Date(2020, 5, 6)
        form.CheckBox24.Enabled = False
        form.DateTimePicker31.Value = changed
        Click(form.Button58)
        Assert.Null(doser.Register(2206))
        ' The two date boxes count days from bases one year apart, so the same date gives values
        ' 365 apart in registers 2208 and 2200. The disabled CheckBox24 keeps register 2206
        ' unwritten.
        Assert.Equal(CStr((changed - New Date(2013, 12, 31)).Days), doser.Register(2208))

        form.DateTimePicker19.Value = changed
        Click(form.Button10)
        ' Button10 saves only DateTimePicker19's date, and it goes into register 2200.
        Assert.Equal(CStr((changed - New Date(2012, 12, 31)).Days), doser.Register(2200))
        form.DateTimePicker19.Value = Today
        Click(form.Button51)
        Assert.Equal(changed, form.DateTimePicker19.Value)
        form.Close()
    End Sub

    <Fact>
    Public Sub TubeLifeBarsStayEmptyWhenTheLampCountsBackwards()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        ' 1102 below 1100 gives a negative rate.
        WriteRegister(form, 1100, 120)
        ' Each of the three buttons below must leave its bar at 0 rather than show a negative
        ' fill.
        Click(form.Button51)
        Assert.Equal(0, form.ProgressBar5.Value)
        Click(form.Button10)
        Assert.Equal(0, form.ProgressBar5.Value)
        form.DateTimePicker32.Value = New Date(2020, 5, 6)
        Click(form.Button58)
        Assert.Equal(0, form.ProgressBar18.Value)
        form.Close()
    End Sub

    <Fact>
    Public Sub OverrideIsOnWhileTickedAndOffAfterReset()
        FirstStart()
        Dim form As Form1 = Connect(doser)
        form.CheckBox3.Checked = True
        ' Ticking the box writes register 970 at once, with no save button.
        Assert.Equal("1", doser.Register(970))
        form.CheckBox3.Checked = False
        Assert.Equal("0", doser.Register(970))
        form.CheckBox3.Checked = True
        ' Button99 sets the override back to 0 even while the box is still ticked.
        Click(form.Button99)
        Assert.Equal("0", doser.Register(970))
        form.Close()
    End Sub

    <Fact>
    Public Sub ParTableBecomesACommaList()
        FirstStart()
        Dim form As Form1 = StartForm()
        Click(form.Button28)
        ' Button28 works without a connection and must yield 400 non-empty comma-separated
        ' entries.
        Assert.Equal(400, form.RichTextBox1.Text.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Length)
        form.Close()
    End Sub

End Class
