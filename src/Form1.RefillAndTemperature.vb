' Event handlers that turn form inputs into commands on a text protocol, plus a few that only
' update labels and controls on the form. A setting goes out as "#2", an address and a value, each
' ended by a carriage return. A read goes out as "#1" and an address, and the handler then takes
' the number at the start of rx as the reply. Temperatures, flow values and dose amounts are
' multiplied by 10 before sending, so one decimal place survives as an integer. Checkbox handlers
' enable or disable the inputs of matching send buttons, and two NumericUpDown handlers keep a set
' of calculated labels in step.
Option Compare Text
Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Multiplies the text of TextBox4 by 10, so "25.5" becomes 255. It sends that value to two
    ''' addresses and then writes 0 to 652. Text that cannot become a number, or a product too large
    ''' for Integer, jumps to errorhandler before anything is written. An error raised inside write
    ''' also lands there, but earlier writes may already have gone out.
    ''' </summary>
    Private Sub Button31_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        On Error GoTo errorhandler
        Dim value As Integer

        value = TextBox4.Text * 10
        write("#2" & vbCr & 526 & vbCr & value & vbCr) 'minimum temp lewa
        write("#2" & vbCr & 536 & vbCr & value & vbCr) 'minimum temp prawa
        write("#2" & vbCr & 652 & vbCr & 0 & vbCr)
        Exit Sub
' With Customlan set to 1, the warning comes from the Makesure key of the Info section in
' custom.ini beside the executable, or "no data" if the key is absent, and is appended to RTB1.
' Any other Customlan value shows a fixed message box instead.
errorhandler:
        If Customlan = 1 Then
            Dim ini As IniFile = New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = ini.GetString("Info", "Makesure", "no data")
            RTB1.Text = RTB1.Text + vbCr + strData + vbCr
        Else
            MsgBox("Make sure you have entered the correct data!", MsgBoxStyle.Information, "Not proper data")
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Follows the same flow as Button31_Click_2, but reads TextBox8 into a Long, so the product
    ''' overflows only beyond the Long range. It writes to two other addresses, then writes 0 to 652
    ''' again.
    ''' </summary>
    Private Sub Button33_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        On Error GoTo errorhandler
        Dim value As Long

        value = TextBox8.Text * 10
        write("#2" & vbCr & 528 & vbCr & value & vbCr) 'maksymalna temp lewa
        write("#2" & vbCr & 538 & vbCr & value & vbCr) 'maksymalna temp prawa
        write("#2" & vbCr & 652 & vbCr & 0 & vbCr)
        Exit Sub
errorhandler:
        If Customlan = 1 Then
            Dim ini As IniFile = New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = ini.GetString("Info", "Makesure", "no data")
            RTB1.Text = RTB1.Text + vbCr + strData + vbCr
        Else
            MsgBox("Make sure you have entered the correct data!", MsgBoxStyle.Information, "Not proper data")
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Each of these checkbox handlers turns one send button and its two text boxes on or off
    ''' together, keeping the button's enabled state matched to its inputs.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            Button17.Enabled = True
            TextBox2.Enabled = True
            TextBox16.Enabled = True
        Else
            Button17.Enabled = False
            TextBox2.Enabled = False
            TextBox16.Enabled = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            Button27.Enabled = True
            TextBox3.Enabled = True
            TextBox17.Enabled = True
        Else
            Button27.Enabled = False
            TextBox3.Enabled = False
            TextBox17.Enabled = False
        End If
    End Sub

    Private Sub CheckBox31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox31.CheckedChanged
        If CheckBox31.Checked = True Then
            Button31.Enabled = True
            TextBox4.Enabled = True
            TextBox18.Enabled = True
        Else
            Button31.Enabled = False
            TextBox4.Enabled = False
            TextBox18.Enabled = False
        End If
    End Sub

    Private Sub CheckBox37_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox37.CheckedChanged
        If CheckBox37.Checked = True Then
            Button33.Enabled = True
            TextBox8.Enabled = True
            TextBox19.Enabled = True
        Else
            Button33.Enabled = False
            TextBox8.Enabled = False
            TextBox19.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes 0 to 510. Unlike most handlers here, it has no Handles clause, so it runs only if
    ''' attached some other way.
    ''' </summary>
    Private Sub Button11_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)

        write("#2" & vbCr & 510 & vbCr & 0 & vbCr)

    End Sub

    Private Sub PictureBox21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sends a read request for 538 and shows the number at the start of rx in RTB1. Val yields 0
    ''' when rx does not begin with a number. Update repaints the box at once.
    ''' </summary>
    Private Sub Button46_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        write("#1" & vbCr & 538 & vbCr)
        RTB1.Text = Val(rx)
        RTB1.Update()
    End Sub

    Private Sub CheckBox48_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        Dim temp As Integer
        Dim temp3 As Integer
        Dim temp4 As Integer

        ' Nothing is sent while the port is closed. With the port open, the writes go in this
        ' order: the two temperature limits, the 550 flag, the unit flag on 560, the 1754 value,
        ' the 1752 flag, and last the raw VTrackBar1 position on 1750.
        If SerialPort1.IsOpen = True Then
            ' The Celsius branch sends tenths of a degree. The Fahrenheit branch converts to
            ' tenths of a Celsius degree as (F - 32) * 50 / 9, because multiplying by 5/9 and then
            ' by 10 equals multiplying by 50/9. For 100 F: 68 * 50 = 3400, and 3400 / 9 = 377.8,
            ' stored as 378. A ComboBox31 index other than 0 or 1 skips both limit writes and the
            ' unit write.
            Select Case ComboBox31.SelectedIndex
                Case 0 'Celsius
                    ' Assigning the Decimal product to an Integer rounds half to even, so 22.45
                    ' gives 224.5 and then 224.
                    temp3 = (NumericUpDown26.Value * 10)
                    write("#2" & vbCr & 546 & vbCr & temp3 & vbCr)
                    temp4 = (NumericUpDown27.Value * 10)
                    write("#2" & vbCr & 548 & vbCr & temp4 & vbCr)
                Case 1 'Fahrenheit
                    'C =  (F-32)/9*5
                    temp3 = (NumericUpDown26.Value - 32)
                    temp3 = (temp3 * 50)
                    temp3 = (temp3 / 9)
                    write("#2" & vbCr & 546 & vbCr & temp3 & vbCr)
                    temp4 = (NumericUpDown27.Value - 32)
                    temp4 = (temp4 * 50)
                    temp4 = (temp4 / 9)
                    write("#2" & vbCr & 548 & vbCr & temp4 & vbCr)
            End Select

            If CheckBox47.Checked = True Then
                write("#2" & vbCr & 550 & vbCr & 1 & vbCr)
            Else
                write("#2" & vbCr & 550 & vbCr & 0 & vbCr)
            End If
            Select Case ComboBox31.SelectedIndex
                Case 0 'Celsius
                    write("#2" & vbCr & 560 & vbCr & 0 & vbCr)
                Case 1 'Fahrenheit
                    write("#2" & vbCr & 560 & vbCr & 1 & vbCr)
            End Select
            temp = NumericUpDown43.Value * 10
            write("#2" & vbCr & 1754 & vbCr & temp & vbCr)
            If CheckBox101.Checked = True Then
                write("#2" & vbCr & 1752 & vbCr & 1 & vbCr)
            Else
                write("#2" & vbCr & 1752 & vbCr & 0 & vbCr)
            End If
            write("#2" & vbCr & 1750 & vbCr & VTrackBar1.Value & vbCr)


        End If
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GroupBox1_Enter_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub ProgressBar10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar10.Click

    End Sub

    ''' <summary>
    ''' Shows the chosen rate in Label211 and its period in Label208. The period is 600 divided by
    ''' the rate, computed as 6000 / rate / 10 through a String variable that VB converts back to a
    ''' number for the second division. A rate of 50 gives 120, then 12, shown as "12.00".
    ''' </summary>
    Private Sub Button48_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        Label211.Text = NumericUpDown29.Value
        Label211.Update()

        Dim calibSeconds As String

        calibSeconds = 6000 / NumericUpDown29.Value
        calibSeconds = calibSeconds / 10

        Label208.Text = FormatNumber(calibSeconds, 2)
        Label208.Update()

    End Sub

    Private Sub CheckBox50_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox50.CheckedChanged
        If CheckBox50.Checked = True Then
            NumericUpDown29.Enabled = True
            Button48.Enabled = True
            ' Rebuilds the rate by reversing Button48: "12.00" times 10 is 120, and 6000 / 120
            ' gives 50. Option Compare Text makes this test case-insensitive, but the text must
            ' match exactly, so "0.00" does not count as "0.0". The new Value must lie between the
            ' control's Minimum and Maximum, or the assignment throws.
            If Label208.Text <> "0.0" Then
                Dim secondsTenths, flowRate As String
                secondsTenths = Label208.Text * 10
                flowRate = 6000 / secondsTenths
                NumericUpDown29.Value = flowRate
                NumericUpDown29.Update()
            End If
        Else
            NumericUpDown29.Enabled = False
            Button48.Enabled = False
        End If
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button61_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        Dim dosesPerDay As Integer
        ' NumericUpDown2 goes out in tenths, and CInt rounds half to even. The dose count chosen
        ' in ComboBox8 follows it.
        write("#2" & vbCr & 150 & vbCr & CInt(NumericUpDown2.Value * 10) & vbCr)
        ' Maps the list position to 1, 2, 4, 6, 12 or 24. With no selection, dosesPerDay stays 0, and 0 is
        ' sent.
        Select Case ComboBox8.SelectedIndex
            Case 0
                dosesPerDay = 1
            Case 1
                dosesPerDay = 2
            Case 2
                dosesPerDay = 4
            Case 3
                dosesPerDay = 6
            Case 4
                dosesPerDay = 12
            Case 5
                dosesPerDay = 24
            Case Else

        End Select
        write("#2" & vbCr & 160 & vbCr & dosesPerDay & vbCr)
    End Sub

    ''' <summary>
    ''' Reads 150 and shows in RTB1 the number Val finds at the start of rx, turned back into text,
    ''' so anything after that number is dropped.
    ''' </summary>
    Private Sub Button62_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        Dim reply As String
        write("#1" & vbCr & 150 & vbCr)
        reply = Val(rx)
        RTB1.Text = reply
    End Sub

    ''' <summary>
    ''' Converts a rate in cycles per minute into the value sent: 60000 / (rate * 6), which equals
    ''' 10000 / rate. At 10 cycles per minute that is 60000 / 60 = 1000. A fractional result is
    ''' rounded into the Integer, so a rate of 7 gives 1428.57 and then 1429.
    ''' </summary>
    Private Sub Button64_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        Dim temp As Integer
        Dim cycleRate As String

        cycleRate = NumericUpDown49.Value 'cycles per min
        cycleRate = cycleRate * 6
        temp = 60000 / cycleRate

        ' ComboBox13 picks one of five addresses spaced two apart. An index outside 0 to 4,
        ' including no selection, sends nothing.
        Select Case ComboBox13.SelectedIndex
            Case 0
                write("#2" & vbCr & 140 & vbCr & temp & vbCr)
            Case 1
                write("#2" & vbCr & 142 & vbCr & temp & vbCr)
            Case 2
                write("#2" & vbCr & 144 & vbCr & temp & vbCr)
            Case 3
                write("#2" & vbCr & 146 & vbCr & temp & vbCr)
            Case 4
                write("#2" & vbCr & 148 & vbCr & temp & vbCr)
        End Select
    End Sub

    Private Sub Label208_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label208.Click

    End Sub

    Private Sub Button52_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click

    End Sub

    ''' <summary>
    ''' Treats five date pickers the same way. For each picker it counts the days from the picker
    ''' date to now and sends a day number for that date. It then fills a progress bar with the
    ''' product of those days and the difference of two values read from the device divided by 60.
    ''' </summary>
    Private Sub Button58_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        Dim timer1_on, timer2_on As Integer
        Dim lateraldays, abdomdays, scapdays, spacdays, sacrdasy As Long
        Dim lateralspan, abdomspan, scapspan, spacspan, sacrspan As TimeSpan


        Dim datetoday As Date = Date.Now
        Dim datende As Date = DateTimePicker32.Value
        Dim origin As Date = New Date(2014, 1, 1)
        ' DateDiff with DateInterval.Day counts the calendar-day boundaries crossed and ignores
        ' the time of day. A picker set to yesterday evening, with now being this morning, gives
        ' 1.
        lateraldays = DateDiff(DateInterval.Day, datende, datetoday)
        lateralspan = Today.Subtract(datende)


        Dim datetoday2 As Date = Date.Now
        Dim datende2 As Date = DateTimePicker30.Value
        Dim origin2 As Date = New Date(2014, 1, 1)
        abdomdays = DateDiff(DateInterval.Day, datende2, datetoday2)
        abdomspan = Today.Subtract(datende2)


        Dim datetoday3 As Date = Date.Now
        Dim datende3 As Date = DateTimePicker28.Value
        Dim origin3 As Date = New Date(2014, 1, 1)
        scapdays = DateDiff(DateInterval.Day, datende3, datetoday3)
        scapspan = Today.Subtract(datende3)


        Dim datetoday4 As Date = Date.Now
        Dim datende4 As Date = DateTimePicker10.Value
        Dim origin4 As Date = New Date(2014, 1, 1)
        spacdays = DateDiff(DateInterval.Day, datende4, datetoday4)
        spacspan = Today.Subtract(datende4)

        Dim datetoday5 As Date = Date.Now
        Dim datende5 As Date = DateTimePicker31.Value
        Dim origin5 As Date = New Date(2014, 1, 1)
        sacrdasy = DateDiff(DateInterval.Day, datende5, datetoday5)
        sacrspan = Today.Subtract(datende5)



        ' timer1_on and timer2_on take whatever rx holds right after each request. Val gives 0 when rx does
        ' not start with a number.
        write("#1" & vbCr & 1100 & vbCr)
        timer1_on = Val(rx)
        write("#1" & vbCr & 1102 & vbCr)
        timer2_on = Val(rx)

        Dim scapdaynum, abdomdaynum, period, spacdaynum, result As Integer
        Dim A As Object
        ' The day number counts from a fixed origin so that the origin date itself is day 1.
        ' Subtracting the day before the origin makes a picker date on the origin give 1, and a
        ' date ten days later give 11. TimeSpan.Days drops the partial day that comes from the
        ' picker's time of day.
        Dim interval As System.TimeSpan = datende.Subtract(origin.AddDays(-1))
        period = interval.Days
        ' Each day number is sent only when its checkbox is enabled. The Checked state plays no
        ' part in this.
        If CheckBox21.Enabled = True Then
            write("#2" & vbCr & 2200 & vbCr & period & vbCr)
        End If

        Dim interval2 As System.TimeSpan = datende2.Subtract(origin2.AddDays(-1))
        abdomdaynum = interval2.Days
        If CheckBox22.Enabled = True Then
            write("#2" & vbCr & 2202 & vbCr & abdomdaynum & vbCr)
        End If

        Dim interval3 As System.TimeSpan = datende3.Subtract(origin3.AddDays(-1))
        scapdaynum = interval3.Days
        If CheckBox23.Enabled = True Then
            write("#2" & vbCr & 2204 & vbCr & scapdaynum & vbCr)
        End If

        Dim interval4 As System.TimeSpan = datende4.Subtract(origin4.AddDays(-1))
        spacdaynum = interval4.Days
        If CheckBox24.Enabled = True Then
            write("#2" & vbCr & 2206 & vbCr & spacdaynum & vbCr)
        End If

        Dim interval5 As System.TimeSpan = datende5.Subtract(origin5.AddDays(-1))
        result = interval5.Days
        If CheckBox25.Enabled = True Then
            write("#2" & vbCr & 2208 & vbCr & result & vbCr)
        End If

        ' A is an Object, so the division keeps fractions. With timer2_on - timer1_on = 120, A becomes 2.
        A = timer2_on - timer1_on
        A = A / 60 'mam ilosc godzin miedzy ostatnim porodem a biezacym czasem

        Dim ln2, ab2, sc2, spac2, sac2 As Integer
        ' Each product is rounded into an Integer. With A = 2 and 30 days, ln2 is 60. A picker
        ' date after today gives negative days and a negative product, which shows as 0.
        ln2 = A * lateraldays
        ab2 = A * abdomdays
        sc2 = A * scapdays
        spac2 = A * spacdays
        sac2 = A * sacrdasy

        ' Bars are capped at 2700 and floored at 0, as ProgressBar throws if Value is below
        ' Minimum.
        ProgressBar18.Maximum = 2700
        ProgressBar18.Minimum = 0
        If ln2 > ProgressBar18.Maximum Then
            ProgressBar18.Value = 2700
        Else
            ProgressBar18.Value = Math.Max(0, ln2)
        End If

        ProgressBar16.Maximum = 2700
        ProgressBar16.Minimum = 0
        If ab2 > ProgressBar16.Maximum Then
            ProgressBar16.Value = 2700
        Else
            ProgressBar16.Value = Math.Max(0, ab2)
        End If

        ProgressBar14.Maximum = 2700
        ProgressBar14.Minimum = 0
        If sc2 > ProgressBar14.Maximum Then
            ProgressBar14.Value = 2700
        Else
            ProgressBar14.Value = Math.Max(0, sc2)
        End If

        ProgressBar12.Maximum = 2700
        ProgressBar12.Minimum = 0
        If spac2 > ProgressBar12.Maximum Then
            ProgressBar12.Value = 2700
        Else
            ProgressBar12.Value = Math.Max(0, spac2)
        End If

        ProgressBar17.Maximum = 2700
        ProgressBar17.Minimum = 0
        If sac2 > ProgressBar17.Maximum Then
            ProgressBar17.Value = 2700
        Else
            ProgressBar17.Value = Math.Max(0, sac2)
        End If

        ' Repaints all five bars right away, after every Value has been set.
        ProgressBar18.Refresh()
        ProgressBar16.Refresh()
        ProgressBar14.Refresh()
        ProgressBar12.Refresh()
        ProgressBar17.Refresh()
    End Sub

    Private Sub Button41_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        ' NumericUpDown28 is sent as its text form with no scaling by 10, so any decimal places
        ' appear in the command. The CheckBox48 state then follows as 1 or 0 on 542.
        write("#2" & vbCr & 540 & vbCr & NumericUpDown28.Value & vbCr)
        If CheckBox48.Checked = True Then
            write("#2" & vbCr & 542 & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & 542 & vbCr & 0 & vbCr)
        End If
    End Sub

    Private Sub CheckBox48_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox48.CheckedChanged

    End Sub

    Private Sub CheckBox47_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox47.CheckedChanged

    End Sub

    Private Sub Button65_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click


    End Sub

    Private Sub NumericUpDown31_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown31.ValueChanged

        ' Derives three labels from NumericUpDown32 and NumericUpDown31. dzienna is
        ' NumericUpDown32 divided by 7, pojedyncza is dzienna divided by 24, and procent is
        ' NumericUpDown32 as a percentage of NumericUpDown31. With 168 and 200, the labels show
        ' 24.00, 1.00 and 84.
        dzienna = NumericUpDown32.Value / 7
        Label226.Text = FormatNumber(dzienna, 2)
        pojedyncza = (dzienna / 24)
        Label229.Text = FormatNumber(pojedyncza, 2)
        procent = NumericUpDown32.Value / NumericUpDown31.Value
        procent = procent * 100
        Label232.Text = FormatNumber(procent, 0)
        ' Raising NumericUpDown31 to NumericUpDown32 re-enters this handler, which shows procent
        ' as 100. The outer call then finishes and writes the same Label240 value, since
        ' NumericUpDown32 has not changed.
        If NumericUpDown31.Value < NumericUpDown32.Value Then NumericUpDown31.Value = NumericUpDown32.Value
        ' Label240 is built from the already rounded text of Label229, so it moves in steps of 10:
        ' a pojedyncza of 0.123 shows as "0.12" and becomes 120.
        Label240.Text = Label229.Text * 1000
        Label240.Update()

    End Sub

    Private Sub Label226_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label226.Click

    End Sub

    Private Sub NumericUpDown32_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown32.ValueChanged
        ' Moving NumericUpDown31 one step and back raises its ValueChanged twice, which makes the
        ' labels follow NumericUpDown32. At Maximum the step goes down instead of up.
        Dim nudge As Integer = If(NumericUpDown31.Value < NumericUpDown31.Maximum, 1, -1)
        NumericUpDown31.Value = NumericUpDown31.Value + nudge
        NumericUpDown31.Update()
        NumericUpDown31.Value = NumericUpDown31.Value - nudge
        NumericUpDown31.Update()

    End Sub


End Class
