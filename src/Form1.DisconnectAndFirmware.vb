' Drives a device on SerialPort1 from the form: closing the port and saving settings, keeping date
' and time fields current, converting between minute counts and "hh:mm" text, reading values, a
' confirmed memory erase, uploading a firmware image and editing a table of timed rows. Device
' commands go through write(), which leaves the device's reply in the shared rx field that each
' caller reads straight after. Conversions hand back their results through shared fields:
' convert_int_time fills str_time, convert_time_int and convert_time_int2 fill int_time, and
' open_flash fills str_filename, which Button25_Click checks before reading the file. Timer1 fills
' the yr to sd fields that Button5_Click sends. Option Compare Text makes string comparisons, such
' as the reset reply check, case-insensitive.
Option Compare Text
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Threading
Imports System.ComponentModel
Imports VIBlend.WinForms.Controls
Imports VIBlend.WinForms.Utilities
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Closes SerialPort1, enables Button2 and ComboBox1 again and disables the other listed
    ''' buttons. It then logs the closed port, using the text from custom.ini when Customlan is 1
    ''' and otherwise building it from portcomname. Last, it saves the port name, enable_tcrit, the
    ''' five liquid labels and the language index into the INI file that NumericUpDown42 selects.
    ''' </summary>
    Private Sub disconnect()
        SerialPort1.Close()
        Button2.Enabled = True
        Button5.Enabled = False 'adjust
        ComboBox1.Enabled = True
        Button16.Enabled = False
        Button18.Enabled = False
        Button23.Enabled = False 'reset
        Button17.Enabled = False 'exit to program
        Button25.Enabled = False 'open flash
        Button26.Enabled = False 'enter program
        Button6.Enabled = False
        Button7.Enabled = False
        Button1.Enabled = False 'upload
        If Customlan = 1 Then
            Dim ini As IniFile = New IniFile((My.Application.Info.DirectoryPath + "\custom.ini"))
            strData = ini.GetString("Info", "Portisclosed", "no data")
            RTB1.Text = RTB1.Text + strData + Chr(13)
        Else
            RTB1.Text = RTB1.Text + "Port #" + portcomname + " is closed." + Chr(13)
        End If
        RTB1.Refresh()

        Dim dane1 As IniFile
        Dim dane2 As IniFile
        ' NumericUpDown42 = 0 selects MIREREX.ini and anything else MIREREX2.ini; both get the
        ' same keys.
        If NumericUpDown42.Value = 0 Then
            dane1 = New IniFile((My.Application.Info.DirectoryPath + "\MIREREX.ini"))
            ' An empty port name is stored as "null". The field itself is overwritten, so later
            ' log lines also show "null".
            If portcomname = "" Then portcomname = "null"
            dane1.WriteString("Settings", "Comportname", portcomname)
            dane1.WriteString("Settings", "Enable_tcrit", enable_tcrit)
            dane1.WriteString("Settings", "liquid1", Label159.Text)
            Label159.Update()
            dane1.WriteString("Settings", "liquid2", Label160.Text)
            Label160.Update()
            dane1.WriteString("Settings", "liquid3", Label161.Text)
            Label161.Update()
            dane1.WriteString("Settings", "liquid4", Label162.Text)
            Label162.Update()
            dane1.WriteString("Settings", "liquid5", Label163.Text)
            Label163.Update()
            ' SelectedIndex is written as a number, which is -1 when nothing is selected.
            dane1.WriteString("Settings", "language", ComboBox44.SelectedIndex)
        Else
            dane2 = New IniFile((My.Application.Info.DirectoryPath + "\MIREREX2.ini"))
            If portcomname = "" Then portcomname = "null"
            dane2.WriteString("Settings", "Comportname", portcomname)
            dane2.WriteString("Settings", "Enable_tcrit", enable_tcrit)
            dane2.WriteString("Settings", "liquid1", Label159.Text)
            Label159.Update()
            dane2.WriteString("Settings", "liquid2", Label160.Text)
            Label160.Update()
            dane2.WriteString("Settings", "liquid3", Label161.Text)
            Label161.Update()
            dane2.WriteString("Settings", "liquid4", Label162.Text)
            Label162.Update()
            dane2.WriteString("Settings", "liquid5", Label163.Text)
            Label163.Update()
            dane2.WriteString("Settings", "language", ComboBox44.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Interval is set on every tick, so the first tick follows the designer interval and later
    ''' ticks come once per second. While CheckBox4 is unchecked, both pickers track the clock. Once
    ''' it is checked they keep whatever the user set, so the fields below, which Button5_Click
    ''' sends, carry a manual date and time.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timer1.Interval = 1000 '1 sec
        If Not CheckBox4.Checked Then
            DateTimePicker3.Value = Now
            DateTimePicker4.Value = Now
        End If
        ' Date parts come from DateTimePicker4 and time parts from DateTimePicker3. The _s fields
        ' repeat day, hour, minute and second from the same pickers.
        yr = DateTimePicker4.Value.Year
        mh = DateTimePicker4.Value.Month
        dy = DateTimePicker4.Value.Day
        hr = DateTimePicker3.Value.Hour
        mt = DateTimePicker3.Value.Minute
        sd = DateTimePicker3.Value.Second
        dy_s = DateTimePicker4.Value.Day
        hr_s = DateTimePicker3.Value.Hour
        mt_s = DateTimePicker3.Value.Minute
        sd_s = DateTimePicker3.Value.Second

    End Sub

    ''' <summary>
    ''' Sets the bar to the middle of 0..200 before a command goes out, and statusrx moves it to 190
    ''' afterwards, so the bar shows which half of an exchange has finished.
    ''' </summary>
    Public Sub statustx()
        VProgressBar1.Minimum = 0
        VProgressBar1.Maximum = 200
        VProgressBar1.Value = 100
        VProgressBar1.Update()
    End Sub

    Public Sub statusrx()
        VProgressBar1.Minimum = 0
        VProgressBar1.Maximum = 200
        VProgressBar1.Value = 190
        VProgressBar1.Update()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        statustx()
        write("#2" & Chr(13) & 968 & Chr(13) & 0 & Chr(13)) 'time setting
        ' The year is sent as an offset from 2000, so 2024 goes out as 24. Every field ends with
        ' Chr(13).
        write("#3" & Chr(13) & yr - 2000 & Chr(13) & mh & Chr(13) & dy & Chr(13) & hr & Chr(13) & mt & Chr(13) & sd & Chr(13)) 'set_date_and_time()
        statusrx()
    End Sub

    ''' <summary>
    ''' Hours are the first two characters and minutes the last two, so "08:15" gives 8*60+15 = 495.
    ''' "8:15" still works because Val("8:") is 8. On error a message box shows and int_time keeps
    ''' its old value.
    ''' </summary>
    Public Sub convert_time_int(ByVal czas As String) 'convert 08:15 to integer 495
        On Error GoTo err
        Dim godz As Integer = Val(Strings.Left(czas, 2))
        Dim min As Integer = Val(Strings.Right(czas, 2))
        int_time = 60 * godz + min
        Exit Sub
err:    MsgBox(Err.Description)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Hours are the whole part of the number and minutes are the last two characters, so "8.15"
    ''' gives 8 and 15, and int_time becomes 495. The minutes must therefore be written with two
    ''' digits. The method also replaces the whole text of RTB1 with the hour and the result.
    ''' </summary>
    Public Sub convert_time_int2(ByVal czas As String) 'convert 8.15 to integer 495
        On Error GoTo err
        Dim godz As Integer = Int(Val(czas))
        Dim min As Integer = Val(Strings.Right(czas, 2))
        int_time = 60 * godz + min
        RTB1.Text = godz & " time:" & int_time
        Exit Sub
err:    MsgBox(Err.Description)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Splits the minute count into hours and minutes and pads each part to two digits in str_time.
    ''' For example, 495 gives 8 and 15, so "08:15", and 65 gives "01:05". 1440 gives "24:00", which
    ''' Button3_Click_1 turns into "00:00".
    ''' </summary>
    Public Sub convert_int_time(ByVal time As Integer) 'convert integer 495 to 08:15
        On Error GoTo err
        Dim godz As Integer = Int(time / 60)
        Dim min As Integer = time - godz * 60
        If godz <= 9 And min <= 9 Then
            str_time = "0" & godz & ":0" & min
        ElseIf godz <= 9 And min > 9 Then
            str_time = "0" & godz & ":" & min
        ElseIf godz > 9 And min <= 9 Then
            str_time = godz & ":0" & min
        Else
            str_time = godz & ":" & min
        End If
        Exit Sub
err:    MsgBox(Err.Description)
        Err.Clear()
    End Sub
    Private Sub get_ssperiod()
        statustx()
        ' The reply in rx is divided by 60 before display, so a reply of 600 shows as 10. A result
        ' outside the range of NumericUpDown5 makes the Value setter throw.
        write("#1" & Chr(13) & "500" & Chr(13)) 'get channel6 sunset period
        NumericUpDown5.Value = Val(rx) / 60
        statusrx()
    End Sub

    ''' <summary>
    ''' Each getter sends its own query through write() and reads rx right after it, before the next
    ''' getter overwrites rx.
    ''' </summary>
    Public Sub get_data()
        get_sunrise()
        get_dpower()
        get_sunset()
        get_moonpower()
        get_ssperiod()
    End Sub

    Private Sub get_moonpower()

    End Sub
    Private Sub get_sunrise()
        statustx()
        write("#1" & Chr(13) & "10" & Chr(13)) 'get channel6 sunrise timing
        ' The reply is read as minutes since midnight and turned into "hh:mm" through str_time, so
        ' 495 shows as 08:15.
        Dim sunrise_time As Integer = Val(rx)
        convert_int_time(sunrise_time)
        DateTimePicker1.Text = str_time
        statusrx()
    End Sub

    Private Sub get_dpower()
        statustx()
        write("#4" + Chr(13)) 'get day power
        ' Val(rx) is narrowed to Integer. A value outside the range of NumericUpDown1 throws when
        ' assigned.
        Dim day_power As Integer = Val(rx)
        NumericUpDown1.Value = day_power
        statusrx()
    End Sub

    Private Sub get_sunset()
        statustx()
        write("#1" & Chr(13) & "12" & Chr(13)) 'get channel12 sunset timing
        ' Uses the same minutes-to-"hh:mm" conversion as get_sunrise, but fills DateTimePicker2.
        Dim sunset_time As Integer = Val(rx)
        convert_int_time(sunset_time)
        DateTimePicker2.Text = str_time
        statusrx()
    End Sub

    Private Sub PołożeniePlikuiniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PołożeniePlikuiniToolStripMenuItem.Click
        ' Always shows the path of the first INI file, whichever file NumericUpDown42 selects for
        ' saving.
        MsgBox(My.Application.Info.DirectoryPath + "\MIREREX.ini")
    End Sub

    Private Sub Button23_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ' Sends the 1660/0 sequence and then "#100", which Button25_Click treats as a reset
        ' request. The same pair ends a confirmed erase in Button26_Click.
        write("#2" & Chr(13) & 1660 & Chr(13) & 0 & Chr(13)) 'access to flash
        write("#100" + Chr(13))
    End Sub

    Private Sub Button24_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        RTB1.Text = RTB1.Text + "Memory saving in progress, please wait..." + Chr(13)
        RTB1.Refresh()
        VProgressBar1.Minimum = 0
        VProgressBar1.Maximum = 512

        ' Makes 256 reads with arguments 0, 2, ... 510 and appends each reply in rx after a space.
        ' The bar's value is the argument, against a maximum of 512.
        For i As Integer = 0 To 510 Step 2
            VProgressBar1.Value = i
            VProgressBar1.Refresh()
            write("#1" & Chr(13) & i & Chr(13))
            RTB1.Text = RTB1.Text + " " + rx
            RTB1.Refresh()
        Next

        RTB1.Text = RTB1.Text + "Done." + Chr(13)
        RTB1.Refresh()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' Nothing is read or sent when the dialog is cancelled, because open_flash then leaves
        ' str_filename empty.
        RTB1.Text = RTB1.Text + "Choose firmware file for uploading... " + Chr(13)
        RTB1.Refresh()
        open_flash()
        If str_filename = "" Then
            RTB1.Text = RTB1.Text + "Cancelled." + Chr(13)
            RTB1.Refresh()
        Else
            Dim fs As New FileStream(str_filename, FileMode.Open, FileAccess.Read)
            Dim br As New BinaryReader(fs)
            ' Bin holds 64129 bytes, so a file of up to 64000 bytes plus its padding fits in it.
            Dim Buffer(64000) As Byte ' Maximum file size is 64000 bytes
            Dim str(1024) As String
            Dim Bin(64128) As Byte
            Dim bufer(128) As Byte
            Dim iii As Long
            Dim reply_byte As Object
            RTB1.Text = RTB1.Text + "Firmware image choosed. CRC calculating..." + Chr(13)
            RTB1.Refresh()
            For iii = 0 To (br.BaseStream.Length - 1) Step 1
                Bin(iii) = br.ReadByte
            Next
            ' The For loop leaves iii at the stream length, so total is the file size in bytes. An
            ' empty file gives 0 and, after padding, a single block of &H1A.
            Dim total As Long = iii 'total file size
            br.Close()

            Dim block_count As Long = total / 128
            ' total / 128 is rounded to the nearest whole number, not truncated, so block_count can
            ' come out one too high. A negative remainder undoes that: 1000 bytes gives 7.8125,
            ' which rounds to 8, res = -24, so block_count becomes 7 and res 104.
            Dim res As Long = total - block_count * 128 : If res < 0 Then block_count = block_count - 1 : res = total - block_count * 128
            ' An exact multiple of 128 gives res 0 and pad_count 128, so a whole extra block of &H1A is
            ' appended. 1000 bytes get 24 pad bytes and become 1024, eight blocks.
            Dim pad_count As Long = 128 - res
            ' The range is inclusive, so pad_count + 1 bytes are set, the last one just past the padded
            ' image.
            For iii = total To (total + pad_count)
                Bin(iii) = &H1A
            Next
            ' total + pad_count is a multiple of 128, so this division is exact, for example 1024
            ' / 128 = 8.
            block_count = (total + pad_count) / 128
            total = total + pad_count

            VProgressBar1.Minimum = 0
            ' Both bars span the padded image. While sending, they show the index of the byte just
            ' written.
            VProgressBar1.Maximum = total
            VProgressBar1a.Minimum = 0
            VProgressBar1a.Maximum = total

            Dim dd As Long = 0
            Dim uu As Long = 0
            Dim next1 As Long = 1


            RTB1.Text = RTB1.Text + "Temporary memory preparing... " + Chr(13)
            RTB1.Refresh()
            ' With the port open, the device is prepared and must confirm the reset before the
            ' transfer. With the port closed, connect() is called instead, and the upload goes
            ' straight to the handshake below without these commands.
            If SerialPort1.IsOpen = True Then
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                ' Address 2 gets 0 here and gets 1 after a finished upload, where that write is
                ' commented as lock flash.
                write("#2" & Chr(13) & "2" & Chr(13) & "0" & Chr(13))
                pause(1000)

                RTB1.Text = RTB1.Text + "Sending RESET request to communication port... " + SerialPort1.PortName + Chr(13)
                RTB1.Refresh()
                write("#100" + Chr(13))
                ' write() has left the whole reply in rx. Any reply other than "Resetting..." ends
                ' the upload here. Option Compare Text makes the match case-insensitive.
                If Not rx = "Resetting..." Then
                    RTB1.Text = RTB1.Text + "The doser did not reset. Firmware update cancelled." + Chr(13)
                    Exit Sub
                End If

                RTB1.Text = RTB1.Text + "Device resetted, firmware update in progress...     Used file - " + str_filename + "  Please wait..." + Chr(13)
                RTB1.Refresh()
            Else
                connect()
            End If

            ' Writes "{" repeatedly until any byte arrives. The next loop then reads and drops
            ' single bytes until one is &H15. Both loops wait only on port data and have no count
            ' limit of their own.
            Do
                SerialPort1.Write("{")
            Loop While SerialPort1.BytesToRead <= 0
            Do
            Loop While Not SerialPort1.ReadByte = &H15 'ASCII D = 21 Device ready for program flash

            ' This first start byte belongs to block 1. Inside the loop a start byte is written
            ' only when dd is above 1, so this one is not sent twice.
            SerialPort1.Write(Chr(&H1)) 'ASCCI A = 01 Start sending program
            RTB1.Text = RTB1.Text + "Start uploading...... " + Chr(13)
            RTB1.Refresh()
            ' next1 starts at 0 so the first pass sends block 1 without advancing. Every ACK sets
            ' it to 1, and the next pass then moves uu and dd together to the following block.
            next1 = 0
            uu = 1
            dd = 1
            ' Each frame is start byte, block number uu modulo 256, 255 minus that, 128 data bytes,
            ' then the low byte of their sum, as in XMODEM checksum mode. The device must answer
            ' &H06 before the next block goes out.
            Do
                If next1 = 1 Then
                    uu = uu + 1
                    dd = dd + 1
                End If

                If dd > 1 And dd <= block_count Then
                    SerialPort1.Write(Chr(&H1)) 'Start frame
                End If

                ' Reached only after every block up to block_count was ACKed. This path returns with
                ' the port still open.
                If dd > block_count Then
                    SerialPort1.Write(Chr(&H4)) 'END frame
                    RTB1.Text = RTB1.Text + "Saving configuration..." + Chr(13)
                    RTB1.Refresh()
                    pause(3000)
                    write("#2" & Chr(13) & "2" & Chr(13) & "1" & Chr(13)) 'lock flash
                    RTB1.Text = RTB1.Text + "Firmware updated" + Chr(13)
                    VProgressBar1.Value = 0
                    VProgressBar1.Refresh()
                    VProgressBar1a.Value = 0
                    VProgressBar1a.Refresh()
                    Exit Sub
                End If
                ' Block numbers wrap, so block 256 goes out as 0 and its complement as 255.
                Dim Buf() As Byte = {uu Mod 256}
                SerialPort1.Write(Buf, 0, 1)
                ' Block dd covers bytes (dd - 1) * 128 to dd * 128 - 1, so block 3 sends Bin(256)
                ' to Bin(383).
                Dim mark As Long = dd * 128
                Dim block_start As Long = mark - 128

                '##################### SENDING 128 BAJTS  #####################

                Dim dat As Long = 255 - uu Mod 256
                Dim inv_block() As Byte = {dat}
                SerialPort1.Write(inv_block, 0, 1)

                Dim crci As Long = 0
                Dim crc_SUMA As Long = 0

                ' Bytes go out one Write call at a time, while crc_SUMA keeps the full, unwrapped
                ' sum of the block.
                For sending = block_start To mark - 1
                    Dim g() As Byte = {Bin(sending)}
                    SerialPort1.Write(g, 0, 1)
                    crc_SUMA = crc_SUMA + Bin(sending)
                    VProgressBar1.Value = sending
                    VProgressBar1.Update()
                    VProgressBar1a.Value = sending
                    VProgressBar1a.Update()
                Next

                '##################### CRC calculating #####################
                Dim sum_crc As String = ""
                ' BitConverter.GetBytes orders bytes by the machine's endianness. On a
                ' little-endian machine crc(0) is the low byte, which is the sum modulo 256: a sum
                ' of 1000 (&H3E8) gives 232 (&HE8). The round trip through the string sum_crc
                ' leaves that number unchanged.
                Dim crc() As Byte = System.BitConverter.GetBytes(crc_SUMA)
                sum_crc = crc(0)
                crc_SUMA = Val(sum_crc)

                '##################### SENDING CRC #####################
                Dim crc_short() As Byte = {crc_SUMA}
                SerialPort1.Write(crc_short, 0, 1)
                crc_SUMA = 0
                ' Waits for any byte and then reads exactly one. Any value other than &H6 leaves
                ' the loop for the error report below, and the block is not resent.
                Do
                Loop While SerialPort1.BytesToRead <= 0
                reply_byte = SerialPort1.ReadByte()
                If Not reply_byte = &H6 Then 'ACK 06 crc byte are same
                    Exit Do
                End If
                next1 = 1 '&H6 = received ACK
            Loop
            ' Logs both block counters and the reply byte, then closes and disposes SerialPort1.
            RTB1.Text = RTB1.Text & uu & " " & dd & " " & reply_byte & " CRC ERROR" & Chr(13)
            SerialPort1.Close()
            SerialPort1.Dispose()

        End If


    End Sub
    ''' <summary>
    ''' FileName is cleared first, so a cancelled dialog leaves str_filename empty, which is how
    ''' callers detect a cancel. The dialog's own result is not checked. Button18 is enabled only
    ''' after a file is picked.
    ''' </summary>
    Sub open_flash()
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "DrasaRex LED flash files (*.bin)|*.BIN"
        OpenFileDialog1.ShowDialog()
        str_filename = OpenFileDialog1.FileName
        If str_filename = "" Then
            Exit Sub
        Else
            Me.Refresh()
            Button18.Enabled = True
        End If
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' The 1660/1 sequence goes out before the confirmation prompt, and both branches later
        ' send the 1660/0 sequence.
        write("#2" & Chr(13) & 1660 & Chr(13) & 1 & Chr(13)) 'access to flash
        Dim answer As Integer = 0
        answer = MsgBox("Are you sure that you want to erase doser memory. After this operation your doser will not work properly and it will work only in service mode.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm action")
        Me.Refresh()
        If answer = MsgBoxResult.Yes Then
            answer = 0
            RTB1.Text = RTB1.Text + "Memory erasing, please wait..." + Chr(13)
            RTB1.Refresh()
            VProgressBar1.Minimum = 0
            VProgressBar1.Maximum = 2000
            VProgressBar1a.Minimum = 0
            VProgressBar1a.Maximum = 2000
            Label89.Text = " Memory cleaning process in progress..."
            Label89.Update()
            ' Makes 1001 writes with first arguments 0, 2, ... 2000, each with value 0 except
            ' argument 2, which gets 1. After the loop, argument 2 is written with 1 again, and
            ' then the 1660/0 and reset commands follow.
            For i As Integer = 0 To 2000 Step 2
                If i = 2 Then
                    write("#2" & Chr(13) & i & Chr(13) & 1 & Chr(13))
                Else
                    write("#2" & Chr(13) & i & Chr(13) & 0 & Chr(13))
                End If
                VProgressBar1.Value = i
                VProgressBar1.Update()
                VProgressBar1a.Value = i
                VProgressBar1a.Update()
                Me.Refresh()
            Next
            write("#2" & Chr(13) & "2" & Chr(13) & "1" & Chr(13))
            RTB1.Text = RTB1.Text + "Done." + Chr(13)
            RTB1.Refresh()
            write("#2" & Chr(13) & 1660 & Chr(13) & 0 & Chr(13)) 'leave flash
            write("#100" + Chr(13))
        Else
            write("#2" & Chr(13) & 1660 & Chr(13) & 0 & Chr(13)) 'leave flash
            RTB1.Text = RTB1.Text + "Cancelled." + Chr(13)
            RTB1.Refresh()
        End If
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Wraps get_data in start and finish messages in RTB1.
        RTB1.Text = RTB1.Text + "Reading lamp setting process in progress. Please wait..." + Chr(13)
        RTB1.Refresh()
        get_data()
        RTB1.Text = RTB1.Text + "Done." + Chr(13)
        RTB1.Refresh()
    End Sub




    Private Sub RTB1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTB1.TextChanged
        ' Every append to RTB1.Text raises this event, so each new log line keeps the box scrolled
        ' through scrolldown().
        scrolldown()
    End Sub


    Private Sub VTrackBar1_Scroll_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        ' Each scroll event sends the "#1" 410 query through write(), so rx holds its reply
        ' afterwards.
        write("#1" & Chr(13) & "410" & Chr(13)) 'get channel1 power
        Dim b As String = Val(rx)
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' lc is 1 while rows are replaced, so ListBox1_SelectedIndexChanged skips read_item. It
        ' returns to 0 on both paths, and the edited row is read back at the end.
        lc = 1
        If ListBox1.SelectedItem = Nothing Then
            MsgBox("Select item!")
        Else
            Dim curptr As Integer
            curptr = ListBox1.SelectedIndex
            ' A row is the two-digit row number, the start time, the end time and then eight
            ' values of three digits, all separated by three spaces. With five-character times,
            ' the times start at columns 6 and 14 and the values at 22, 28, 34, 40, 46, 52, 58 and
            ' 64, which gives 66 characters in all. read_item depends on these positions.
            Dim str As String = Format((curptr + 1), "00") & "   "
            str = str & DateTimePicker6.Text & "   " & DateTimePicker7.Text & "   "
            str = str & Format(NumericUpDown4.Value, "000") & "   "
            str = str & Format(NumericUpDown6.Value, "000") & "   "
            str = str & Format(NumericUpDown9.Value, "000") & "   "
            str = str & Format(NumericUpDown8.Value, "000") & "   "
            str = str & Format(NumericUpDown10.Value, "000") & "   "
            str = str & Format(NumericUpDown11.Value, "000") & "   "
            str = str & Format(NumericUpDown12.Value, "000") & "   "
            str = str & Format(NumericUpDown13.Value, "000")

            ListBox1.Items(curptr) = str
            Dim end_minutes As Integer
            Dim time As String
            Dim str_next_time As String
            Dim str_next_line As String
            Dim str_next_time_line As String
            ' The next row's start time is this row's end time plus one minute. An end of 08:15
            ' (495) gives 496, or "08:16", and 23:59 gives 1440, or "24:00", which wraps to
            ' "00:00".
            end_minutes = 60 * (DateTimePicker7.Value.Hour) + DateTimePicker7.Value.Minute
            time = (end_minutes + 1)
            convert_int_time(time)
            str_next_time = str_time
            If str_next_time = "24:00" Then str_next_time = "00:00"
            ' Only rows up to index 38 update a following row. Right(…, 53) keeps the next row's
            ' end time and all eight values, so only its number and start time are rewritten.
            If curptr <= 38 Then
                str_next_line = ListBox1.Items(curptr + 1)
                str_next_time_line = Strings.Right(str_next_line, 53)
                str = Format((curptr + 2), "00") & "   "
                str = str & str_next_time & "   " & str_next_time_line
                ListBox1.Items(curptr + 1) = str
            End If
        End If
        lc = 0
        If ListBox1.SelectedItem <> Nothing Then read_item()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not lc = 1 Then read_item()
    End Sub

    ''' <summary>
    ''' Splits the selected row at the fixed columns written by Button3_Click_1. Each trackbar gets
    ''' its value times 2.5, so 040 sets 100. The last value is taken as Right(…, 4), and Val
    ''' ignores its leading space.
    ''' </summary>
    Private Sub read_item()
        Dim calosc As String = ListBox1.SelectedItem.ToString
        DateTimePicker6.Text = Mid(calosc, 6, 5)
        DateTimePicker7.Text = Mid(calosc, 14, 5)
        NumericUpDown4.Value = Val(Mid(calosc, 22, 3))
        VTrackBar19.Value = Val(Mid(calosc, 22, 3)) * 2.5
        NumericUpDown6.Value = Val(Mid(calosc, 28, 3))
        VTrackBar14.Value = Val(Mid(calosc, 28, 3)) * 2.5
        NumericUpDown9.Value = Val(Mid(calosc, 34, 3))
        VTrackBar13.Value = Val(Mid(calosc, 34, 3)) * 2.5
        NumericUpDown8.Value = Val(Mid(calosc, 40, 3))
        VTrackBar11.Value = Val(Mid(calosc, 40, 3)) * 2.5
        NumericUpDown10.Value = Val(Mid(calosc, 46, 3))
        Label72.Text = Val(Mid(calosc, 46, 3))
        VTrackBar17.Value = Val(Mid(calosc, 46, 3)) * 2.5
        NumericUpDown11.Value = Val(Mid(calosc, 52, 3))
        Label73.Text = Val(Mid(calosc, 52, 3))
        VTrackBar12.Value = Val(Mid(calosc, 52, 3)) * 2.5
        NumericUpDown12.Value = Val(Mid(calosc, 58, 3))
        Label74.Text = Val(Mid(calosc, 58, 3))
        VTrackBar18.Value = Val(Mid(calosc, 58, 3)) * 2.5
        NumericUpDown13.Value = Val(Strings.Right(calosc, 4))
        Label75.Text = Val(Strings.Right(calosc, 4))
        VTrackBar16.Value = Val(Strings.Right(calosc, 4)) * 2.5
    End Sub

End Class
