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
        Assert.Equal(CStr((changed - New Date(2013, 12, 31)).Days), doser.Register(2208))

        form.DateTimePicker19.Value = changed
        Click(form.Button10)
        Assert.Equal(CStr((changed - New Date(2012, 12, 31)).Days), doser.Register(2200))
        form.DateTimePicker19.Value = Today
        Click(form.Button51)
        Assert.Equal(changed, form.DateTimePicker19.Value)
        form.Close()
    End Sub

    <Fact>
    Public Sub ParTableBecomesACommaList()
        FirstStart()
        Dim form As Form1 = StartForm()
        Click(form.Button28)
        Assert.Equal(400, form.RichTextBox1.Text.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Length)
        form.Close()
    End Sub

End Class
