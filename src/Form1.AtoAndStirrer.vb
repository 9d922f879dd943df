' Handles the form's buttons, sliders and check boxes by sending commands to a device over
' SerialPort1 through the shared write routine, then reading the reply from rx. Commands starting
' "#2" carry a number followed by a value. Commands starting "#1" carry only a number, and the
' handler then reads rx. Bare "#nnn" commands carry nothing more. Read handlers fill controls from
' replies and set handlers send control values back, mostly in pairs that use the same number.
' State passes between handlers and helpers through the fields rx, str_time, int_time, firstpush,
' strData and Customlan.
Option Compare Text
Option Explicit On
Imports System.IO.Ports
Imports System.Net.Mail
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads three temperatures and shows them in the unit chosen in ComboBox31. Index 0 means
    ''' Celsius and index 1 means Fahrenheit. Each reply is a whole number in tenths of a degree.
    ''' Every Val(rx) comes straight after its own write, so moving a write would pair a reply with
    ''' the wrong command.
    ''' </summary>
    Private Sub Button114_Click(sender As Object, e As EventArgs) Handles Button114.Click
        Dim valf As Decimal
        Dim celsius, celsius1 As Decimal
        Dim fahrenheit, fahrenheit1 As Decimal
        Dim i As Integer
        ' With the port closed nothing is sent and the labels keep their old text.
        If SerialPort1.IsOpen = True Then
            write("#4" & vbCr)
            valf = Val(rx)


            Select Case ComboBox31.SelectedIndex
                Case 0
                    valf = valf / 10
                    ' A first reading above 80 shows N/A and skips both later reads. Label28 and
                    ' Label87 then keep whatever they showed before.
                    If valf > 80 Then
                        Label42.Text = "N/A"
                    Else

                        Label42.Text = valf & "ºC"

                        write("#28" & vbCr)
                        celsius = Val(rx)
                        celsius = celsius / 10
                        Label28.Text = celsius & "ºC"
                        Label42.Refresh()
                        Label28.Update()

                        write("#29" & vbCr)
                        celsius1 = Val(rx)
                        celsius1 = celsius1 / 10

                        Label87.Text = celsius1 & "ºC"
                        Label87.Refresh()
                        Label87.Update()
                        Label42.Update()
                    End If

                ' Fahrenheit is worked out from the same tenths and has no N/A limit. A reply of
                ' 253 gives 25.3, then 25.3*9/5+32 = 77.54, which FormatNumber rounds to "77.5".
                Case 1
                    valf = valf / 10

                    valf = (valf * 9) / 5
                    valf = valf + 32
                    Label42.Text = FormatNumber(valf, 1)
                    Label42.Text = Label42.Text & "ºF"
                    write("#28" & vbCr)
                    fahrenheit = Val(rx)
                    fahrenheit = fahrenheit / 10
                    fahrenheit = (fahrenheit * 9) / 5
                    fahrenheit = fahrenheit + 32

                    Label28.Text = FormatNumber(fahrenheit, 1)
                    Label28.Text = Label28.Text & "ºF"
                    Label28.Update()

                    write("#29" & vbCr)
                    fahrenheit1 = Val(rx)
                    fahrenheit1 = fahrenheit1 / 10
                    fahrenheit1 = (fahrenheit1 * 9) / 5
                    fahrenheit1 = fahrenheit1 + 32
                    Label87.Text = FormatNumber(fahrenheit1, 1)
                    Label87.Text = Label87.Text & "ºF"
                    Label87.Refresh()
                    Label87.Update()
                    Label42.Update()
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Sends 0 for the first ComboBox41 entry and 1 for any other selection, including no
    ''' selection.
    ''' </summary>
    Private Sub Button115_Click(sender As Object, e As EventArgs) Handles Button115.Click
        If ComboBox41.SelectedIndex = 0 Then
            write("#2" & vbCr & "590" & vbCr & 0 & vbCr)
        Else
            write("#2" & vbCr & "590" & vbCr & 1 & vbCr)
        End If
    End Sub

    ''' <summary>
    ''' Each of the five ComboBox42 entries picks its own number, spaced two apart, and the value
    ''' sent is twice NumericUpDown41. For example, 15 is sent as 30.
    ''' </summary>
    Private Sub Button116_Click(sender As Object, e As EventArgs) Handles Button116.Click
        Dim savval As Integer

        Select Case (ComboBox42.SelectedIndex)
            Case 0
                write("#2" & vbCr & "1710" & vbCr & NumericUpDown41.Value * 2 & vbCr)

            Case 1
                write("#2" & vbCr & "1712" & vbCr & NumericUpDown41.Value * 2 & vbCr)

            Case 2
                write("#2" & vbCr & "1714" & vbCr & NumericUpDown41.Value * 2 & vbCr)

            Case 3
                write("#2" & vbCr & "1716" & vbCr & NumericUpDown41.Value * 2 & vbCr)

            Case 4
                write("#2" & vbCr & "1718" & vbCr & NumericUpDown41.Value * 2 & vbCr)
        End Select
        ' When Customlan is 1, the status text is read from custom.ini in the program folder and
        ' the pump number is appended to it. Otherwise the built-in English text is used.
        If Customlan = 1 Then
            Dim IniFile As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = IniFile.GetString("Info", "Delayforpump", "no data")
            RTB1.Text = strData & ComboBox42.SelectedIndex + 1 & vbCr
        Else
            RTB1.Text = "Delay for pump #" & ComboBox42.SelectedIndex + 1 & " set. Doser ready to work..."
        End If

    End Sub

    ''' <summary>
    ''' Sends ATI1 and shows the raw reply unchanged.
    ''' </summary>
    Private Sub Button119_Click(sender As Object, e As EventArgs) Handles Button119.Click
        Dim savval As Integer

        write("ATI1" & vbCr)
        RTB1.Text = rx
        RTB1.Update()
    End Sub

    ''' <summary>
    ''' Refreshes the settings controls from the device. The whole read is bracketed by writing 1
    ''' and then 0 to 1660, so the closing write must stay last.
    ''' </summary>
    Private Sub Button117_Click(sender As Object, e As EventArgs) Handles Button117.Click
        Dim savval As Integer
        Dim savval2 As Integer
        Dim timeMinutes As Integer

        ' deactivate analog state

        write("#2" & vbCr & "1660" & vbCr & 1 & vbCr)

        ' com port baudrate

        write("#1" & vbCr & 128 & vbCr)

        savval = Val(rx)
        ' Setting Value outside the control's Minimum and Maximum throws, so a reply out of that
        ' range stops the handler before later reads. The closing write to 1660 is then not sent
        ' either.
        NumericUpDown25.Value = savval
        NumericUpDown25.Update()

        write("#1" & vbCr & 138 & vbCr)

        savval2 = (Val(rx))
        If savval2 = 1 Then CheckBox44.Checked = True Else CheckBox44.Checked = False
        CheckBox44.Update()

        ' read sensor cal point

        write("#1" & vbCr & 544 & vbCr)

        savval = Val(rx)
        If savval = 1 Then CheckBox49.Checked = True Else CheckBox49.Checked = False
        CheckBox49.Update()

        ' read sensor cal point

        write("#1" & vbCr & 576 & vbCr)

        savval = Val(rx)
        If savval = 1 Then CheckBox52.Checked = True Else CheckBox52.Checked = False
        CheckBox52.Update()

        'display compensation flag

        write("#1" & vbCr & "136" & vbCr)

        savval2 = (Val(rx))
        If savval2 = 1 Then
            CheckBox42.Checked = True
            CheckBox42.Update()
        Else
            CheckBox42.Checked = False
            CheckBox42.Update()
        End If

        ' com port address

        write("#1" & vbCr & 128 & vbCr)

        savval = Val(rx)
        NumericUpDown25.Value = savval
        NumericUpDown25.Update()


        'd3 address

        write("#1" & vbCr & 898 & vbCr)

        savval = Val(rx)
        NumericUpDown40.Value = savval
        NumericUpDown40.Update()

        ' timer on'tempdelay

        write("#1" & vbCr & "572" & vbCr)

        timeMinutes = Val(rx)
        ' convert_int_time puts its result in the shared str_time, so each call must come before
        ' the assignment that reads str_time.
        convert_int_time(timeMinutes)
        DateTimePicker11.Text = str_time
        DateTimePicker11.Update()

        write("#1" & vbCr & "574" & vbCr)

        timeMinutes = Val(rx)
        convert_int_time(timeMinutes)
        DateTimePicker29.Text = str_time
        DateTimePicker29.Update()

        write("#1" & vbCr & "1700" & vbCr)

        timeMinutes = Val(rx)
        convert_int_time(timeMinutes)
        DateTimePicker35.Text = str_time
        DateTimePicker35.Update()

        write("#1" & vbCr & "1702" & vbCr)

        timeMinutes = Val(rx)
        convert_int_time(timeMinutes)
        DateTimePicker34.Text = str_time
        DateTimePicker34.Update()

        write("#1" & vbCr & "570" & vbCr)

        savval2 = (Val(rx))
        ' A reply outside ComboBox32's item range makes this assignment throw.
        ComboBox32.SelectedIndex = savval2
        ComboBox32.Update()



        ' scale selection

        write("#1" & vbCr & "500" & vbCr)

        ' Only replies 0 and 1 change CheckBox1. Any other value leaves it as it was.
        Select Case CInt(Val(rx))
            Case 0
                CheckBox1.Checked = False
                CheckBox1.Update()
            Case 1
                CheckBox1.Checked = True
                CheckBox1.Update()
        End Select

        write("#2" & vbCr & "1660" & vbCr & 0 & vbCr)

    End Sub

    Private Sub Button120_Click(sender As Object, e As EventArgs) Handles Button120.Click
        Dim str1 As String

        ' GetPortNames lists the port names known to the system. If there are none, only the
        ' heading text is shown.
        Dim ports As String() = SerialPort.GetPortNames()
        RTB1.Text = "The following serial ports were found:"
        For Each str1 In ports
            RTB1.Text = RTB1.Text & " " & str1
        Next
    End Sub

    ''' <summary>
    ''' Reads whatever number is typed in TextBox20 and shows the reply as a whole number.
    ''' </summary>
    Private Sub Button121_Click(sender As Object, e As EventArgs) Handles Button121.Click
        Dim savval As Integer
        write("#1" & vbCr & TextBox20.Text & vbCr)
        savval = Val(rx)
        RTB1.Text = "wart:" & savval
    End Sub

    Private Sub TabPage4_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' convert_time_int leaves minutes in int_time, which is split into hours and minutes. For
    ''' example, 605 becomes 10 and 5, sent to 1040 and 1042 in that order.
    ''' </summary>
    Private Sub Button122_Click(sender As Object, e As EventArgs) Handles Button122.Click
        Dim savval As Integer
        Dim savval2 As Integer

        convert_time_int(DateTimePicker36.Text)


        savval = int_time \ 60
        savval2 = int_time Mod 60

        write("#2" & vbCr & "1040" & vbCr & savval & vbCr)
        write("#2" & vbCr & "1042" & vbCr & savval2 & vbCr)
    End Sub

    ''' <summary>
    ''' Reads back the pair written by Button122.
    ''' </summary>
    Private Sub Button123_Click(sender As Object, e As EventArgs) Handles Button123.Click
        Dim savval As Integer
        Dim savval2 As Integer
        Dim savval3 As Integer


        write("#1" & vbCr & "1040" & vbCr)
        savval = Val(rx)

        write("#1" & vbCr & "1042" & vbCr)
        savval2 = Val(rx)

        savval3 = (savval * 60) + savval2

        ' Numbers are joined without zero padding, so 10 and 5 become "10:5" before the picker
        ' parses the text.
        str_time = savval & ":" & savval2
        DateTimePicker36.Text = str_time
        DateTimePicker36.Update()

    End Sub

    Private Sub Button124_Click(sender As Object, e As EventArgs) Handles Button124.Click
        If Customlan = 1 Then
            Dim IniFile As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = IniFile.GetString("Info", "5secondtest", "no data")
            RTB1.Text = strData & vbCr
        Else
            RTB1.Text = "DC#1 pump calibration started. Collect water within next 30 seconds and measure dosed amount - then put in corresponding window."
        End If
        ' The message is shown before the command goes out. Button126 differs only in naming DC#2
        ' and sending #190.
        write("#189" & vbCr)
    End Sub

    ''' <summary>
    ''' Writes the same 0 to 120 that Button128 sends when it stops calibration.
    ''' </summary>
    Private Sub Button125_Click(sender As Object, e As EventArgs) Handles Button125.Click
        write("#2" & vbCr & "120" & vbCr & 0 & vbCr)
    End Sub

    Private Sub Button126_Click(sender As Object, e As EventArgs) Handles Button126.Click
        If Customlan = 1 Then
            Dim IniFile As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = IniFile.GetString("Info", "5secondtest", "no data")
            RTB1.Text = strData & vbCr
        Else
            RTB1.Text = "DC#2 pump calibration started. Collect water within next 30 seconds and measure dosed amount - then put in corresponding window."
        End If
        write("#190" & vbCr)
    End Sub

    Private Sub Button127_Click(sender As Object, e As EventArgs) Handles Button127.Click
        write("#2" & vbCr & "122" & vbCr & 0 & vbCr)
    End Sub

    ''' <summary>
    ''' Checking CheckBox51 unchecks CheckBox67 and disables both pump test buttons. Unchecking
    ''' either box does nothing. Because the partner handler ignores the unchecked state, the two
    ''' handlers cannot trigger each other in a loop.
    ''' </summary>
    Private Sub CheckBox51_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox51.CheckedChanged
        If CheckBox51.Checked = True Then
            CheckBox67.Checked = False
            CheckBox67.Update()
            Button124.Enabled = False
            Button124.Update()
            Button126.Enabled = False
            Button126.Update()
        End If
    End Sub

    Private Sub CheckBox67_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox67.CheckedChanged
        If CheckBox67.Checked = True Then
            CheckBox51.Checked = False
            CheckBox51.Update()
            Button124.Enabled = True
            Button124.Update()
            Button126.Enabled = True
            Button126.Update()
        End If
    End Sub

    ''' <summary>
    ''' In the custom-language branch the message replaces RTB1's text, while the built-in message
    ''' is appended to it. Refresh and the one-second pause let the message show before the port is
    ''' used.
    ''' </summary>
    Private Sub Button129_Click(sender As Object, e As EventArgs) Handles Button129.Click
        If Customlan = 1 Then
            Dim IniFile As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = IniFile.GetString("Info", "Settingbtname", "no data")
            RTB1.Text = strData & vbCr
        Else
            RTB1.Text = RTB1.Text & "Setting BT name, please wait..." & vbCr
        End If
        RTB1.Refresh()
        pause(1000)
        ' Order matters: the value from NumericUpDown42 is written first, then #87 sends
        ' TextBox22's text, and only then is the port closed by disconnect.
        write("#2" & vbCr & "1650" & vbCr & NumericUpDown42.Value & vbCr)

        write("#87" & vbCr & TextBox22.Text & vbCr)

        disconnect()
    End Sub

    Private Sub Button128_Click(sender As Object, e As EventArgs) Handles Button128.Click
        Dim savv As Integer
        Dim str5 As String
        Dim str4 As String

        ' The button caption holds the calibration state. Option Compare Text makes these caption
        ' tests case-insensitive.
        If Button128.Text = "Stop calibration" Then
            write("#2" & vbCr & "120" & vbCr & 0 & vbCr)

            Dim ts As TimeSpan
            ' The time since firstpush becomes tenths of a second, rounded at each Integer
            ' assignment. For 12.345 s, 12345 ms gives 1234, then 12.34, shown as "12.3". Next,
            ' 12.3*10 = 123, and 600000/123 gives about 4878.05 for Label327, with all its
            ' decimals.
            ts = Now - firstpush
            savv = ts.TotalMilliseconds
            savv = savv / 10

            str5 = savv / 100
            Label332.Text = FormatNumber(str5, 1)
            str4 = Label332.Text * 10
            str5 = 600000 / str4
            Label327.Text = str5
            Label327.Update()

            Button128.Text = "Start calibration"
        ElseIf Button128.Text = "Start calibration" Then
            ' firstpush is recorded before the write to 120, so the later elapsed time includes
            ' the command round trip.
            firstpush = Now
            RTB1.Text = "Calibration started. Fill cylinder up to 1000ml and click Stop Calibration button again... "

            write("#2" & vbCr & "120" & vbCr & 1 & vbCr)


            Button128.Text = "Stop calibration"
        End If
    End Sub
    ''' <summary>
    ''' Reads 94 as tenths and runs the same calculation as Button128. Here the quotient goes
    ''' through an Integer, so a reply of 123 shows 12.3 and 4878 without decimals.
    ''' </summary>
    Private Sub Button130_Click(sender As Object, e As EventArgs) Handles Button130.Click
        Dim savv As Integer
        Dim str5 As String
        Dim str4 As String

        write("#1" & vbCr & 94 & vbCr)
        write("#1" & vbCr & 94 & vbCr)
        str4 = Val(rx)

        str4 = str4 / 10

        Label332.Text = FormatNumber(str4, 1)
        Label332.Update()
        str4 = Label332.Text * 10
        str5 = 600000 / str4
        savv = str5
        Label327.Text = savv
        Label327.Update()
    End Sub

    ''' <summary>
    ''' Each Scroll event sends the slider's current value at once and mirrors it in Label334.
    ''' </summary>
    Private Sub TrackBar5_Scroll(sender As Object, e As EventArgs) Handles TrackBar5.Scroll
        write("#2" & vbCr & "192" & vbCr & TrackBar5.Value & vbCr)
        Label334.Text = TrackBar5.Value
        Label334.Update()
    End Sub

    Private Sub RichTextBox5_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button118_Click(sender As Object, e As EventArgs) Handles Button118.Click

    End Sub

    Private Sub ComboBox43_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox43.SelectedIndexChanged

    End Sub

    Private Sub Button131_Click(sender As Object, e As EventArgs)
        If ComboBox43.SelectedIndex = 0 Then
            write("#2" & vbCr & "930" & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & "930" & vbCr & 0 & vbCr)
        End If
    End Sub

    Private Sub CheckBox49_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox49.CheckedChanged

    End Sub

    Private Sub VTrackBar1_ValueChanged_2(sender As Object, e As EventArgs) Handles VTrackBar1.ValueChanged
        ' Every value change is sent while the port is open. Changes made while it is closed are
        ' not sent later.
        If SerialPort1.IsOpen = True Then write("#2" & vbCr & "1750" & vbCr & VTrackBar1.Value & vbCr)
    End Sub

    Private Sub NumericUpDown43_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown43.ValueChanged
        Dim savv As Integer

        If SerialPort1.IsOpen = True Then
            ' The value is scaled to tenths. Convert.ToInt32 rounds half to even, so 2.5 is sent
            ' as 25.
            savv = Convert.ToInt32(NumericUpDown43.Value * 10)
            write("#2" & vbCr & "1754" & vbCr & savv & vbCr)
        End If

    End Sub

    Private Sub Label341_Click(sender As Object, e As EventArgs) Handles Label341.Click

    End Sub

    ''' <summary>
    ''' Writes the ComboBox43 choice inverted: the first entry sends 1 and any other sends 0. It
    ''' then sends the ComboBox45 index, from 0 to 6, and finally the NumericUpDown44 value. No
    ''' selection on ComboBox45 skips only that write.
    ''' </summary>
    Private Sub Button132_Click(sender As Object, e As EventArgs) Handles Button132.Click
        Dim savval As Integer

        If ComboBox43.SelectedIndex = 0 Then
            write("#2" & vbCr & "930" & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & "930" & vbCr & 0 & vbCr)
        End If

        Select Case ComboBox45.SelectedIndex
            Case 0
                write("#2" & vbCr & "1822" & vbCr & 0 & vbCr)
            Case 1
                write("#2" & vbCr & "1822" & vbCr & 1 & vbCr)
            Case 2
                write("#2" & vbCr & "1822" & vbCr & 2 & vbCr)
            Case 3
                write("#2" & vbCr & "1822" & vbCr & 3 & vbCr)
            Case 4
                write("#2" & vbCr & "1822" & vbCr & 4 & vbCr)
            Case 5
                write("#2" & vbCr & "1822" & vbCr & 5 & vbCr)
            Case 6
                write("#2" & vbCr & "1822" & vbCr & 6 & vbCr)
        End Select

        write("#2" & vbCr & "1756" & vbCr & NumericUpDown44.Value & vbCr)

    End Sub

    ''' <summary>
    ''' Fills the controls that Button132 writes. The reply from 930 is inverted back, so 0 selects
    ''' entry 1 and 1 selects entry 0. Any other reply leaves ComboBox43 unchanged.
    ''' </summary>
    Private Sub Button133_Click(sender As Object, e As EventArgs) Handles Button133.Click
        Dim savval As String
        Dim savval2 As String
        Dim stirrerModel As String

        write("#1" & vbCr & "930" & vbCr)

        ' stirrerModel is a String, so the Case tests compare it as a number, and "0" and "1" still match.
        stirrerModel = Val(rx)

        Select Case stirrerModel
            Case 0
                ComboBox43.SelectedIndex = 1
            Case 1
                ComboBox43.SelectedIndex = 0
        End Select


        write("#1" & vbCr & "1756" & vbCr)

        savval = Val(rx)
        ' The String is converted to Decimal here. A non-numeric string or a value outside the
        ' control's range throws.
        NumericUpDown44.Value = savval
        NumericUpDown44.Update()

        write("#1" & vbCr & "1822" & vbCr)

        savval2 = Val(rx)


        ' Replies 0 to 6 select the matching ComboBox45 entry, and other values keep the current
        ' selection.
        Select Case savval2
            Case 0
                ComboBox45.SelectedIndex = 0
            Case 1
                ComboBox45.SelectedIndex = 1
            Case 2
                ComboBox45.SelectedIndex = 2
            Case 3
                ComboBox45.SelectedIndex = 3
            Case 4
                ComboBox45.SelectedIndex = 4
            Case 5
                ComboBox45.SelectedIndex = 5
            Case 6
                ComboBox45.SelectedIndex = 6
        End Select

    End Sub

    ''' <summary>
    ''' CByte of -1, when nothing is selected, throws an OverflowException before any write.
    ''' </summary>
    Private Sub Button134_Click(sender As Object, e As EventArgs) Handles Button134.Click
        Dim savval As Byte
        Select Case CByte(ComboBox44.SelectedIndex)
            Case 0
                write("#2" & vbCr & "1758" & vbCr & 0 & vbCr)
            Case 1
                write("#2" & vbCr & "1758" & vbCr & 1 & vbCr)
            Case 2
                write("#2" & vbCr & "1758" & vbCr & 2 & vbCr)
        End Select
    End Sub

    ''' <summary>
    ''' Reads back the 1758 value that Button134 writes. Only 0, 1 and 2 change ComboBox44.
    ''' </summary>
    Private Sub Button131_Click_1(sender As Object, e As EventArgs) Handles Button131.Click
        Dim savv As String

        write("#1" & vbCr & "1758" & vbCr)
        savv = Val(rx)

        Select Case savv

            Case 0
                ComboBox44.SelectedIndex = 0
            Case 1
                ComboBox44.SelectedIndex = 1
            Case 2
                ComboBox44.SelectedIndex = 2

        End Select
    End Sub

    Private Sub ToolStripStatusLabel4_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel4.Click

    End Sub

    Private Sub Label120_Click(sender As Object, e As EventArgs) Handles Label120.Click

    End Sub

    ''' <summary>
    ''' The ComboBox45 index is written before 1 is sent to 1820, so the value is already stored
    ''' when 1820 is set.
    ''' </summary>
    Private Sub Button135_Click(sender As Object, e As EventArgs) Handles Button135.Click
        Dim savval As Integer
        Select Case ComboBox45.SelectedIndex
            Case 0
                write("#2" & vbCr & "1822" & vbCr & 0 & vbCr)
            Case 1
                write("#2" & vbCr & "1822" & vbCr & 1 & vbCr)
            Case 2
                write("#2" & vbCr & "1822" & vbCr & 2 & vbCr)
            Case 3
                write("#2" & vbCr & "1822" & vbCr & 3 & vbCr)
            Case 4
                write("#2" & vbCr & "1822" & vbCr & 4 & vbCr)
            Case 5
                write("#2" & vbCr & "1822" & vbCr & 5 & vbCr)
            Case 6
                write("#2" & vbCr & "1822" & vbCr & 6 & vbCr)
        End Select
        write("#2" & vbCr & "1820" & vbCr & 1 & vbCr)
    End Sub
    Private Sub TabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
    End Sub

    Private Sub ComboBox36_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox36.SelectedIndexChanged

    End Sub

    Private Sub TabPage9_Click(sender As Object, e As EventArgs) Handles TabPage9.Click

    End Sub

    Private Sub GroupBox43_Enter(sender As Object, e As EventArgs) Handles GroupBox43.Enter

    End Sub

    Private Sub TabPage6_Click(sender As Object, e As EventArgs) Handles TabPage6.Click

    End Sub

    Private Sub Button136_Click(sender As Object, e As EventArgs) Handles Button136.Click
        write("#145" & vbCr)
    End Sub

    ''' <summary>
    ''' When CheckBox103 is checked, 1114 is set from NumericUpDown45 before #144 is sent. Otherwise
    ''' #144 goes out with the value the device already holds.
    ''' </summary>
    Private Sub Button137_Click(sender As Object, e As EventArgs) Handles Button137.Click
        If CheckBox103.Checked = True Then write("#2" & vbCr & "1114" & vbCr & NumericUpDown45.Value & vbCr)
        write("#144" & vbCr)

    End Sub

    ''' <summary>
    ''' Reads 1116 and then 1114, the same number Button137 can set. It shows the first in Label166
    ''' and appends both to RTB1 without clearing it.
    ''' </summary>
    Private Sub Button138_Click(sender As Object, e As EventArgs) Handles Button138.Click
        Dim res As String
        Dim fre As String
        write("#1" & vbCr & "1116" & vbCr)
        res = Val(rx)
        write("#1" & vbCr & "1114" & vbCr)
        fre = Val(rx)

        Label166.Text = res

        RTB1.Text = RTB1.Text & "  Res=" & res & "Fx=" & fre

    End Sub

    Private Sub Button139_Click(sender As Object, e As EventArgs) Handles Button139.Click
        write("#146" & vbCr)
    End Sub

    Private Sub Button140_Click(sender As Object, e As EventArgs) Handles Button140.Click
        write("#147" & vbCr)

    End Sub

End Class
