' Handles events on a form that talks to a device through write, sending text commands ended by
' vbCr and reading the answer from rx. Commands starting "#1" carry only an address, and rx is
' read straight after as that address's value. Commands starting "#2" carry an address and a
' value. A 40-row table of two times and eight numbers is read into ListBox1, reset, or written
' back; each row spans ten addresses, two apart, starting at 32. Times pass through
' convert_int_time and convert_time_int, whose results come back in the shared str_time and
' int_time fields, so each result must be read before the next call.
Option Compare Text

Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.ComponentModel.ByteConverter
Imports Microsoft.VisualBasic


Partial Public Class Form1
    Inherits Form
#Region "Control Boxes"

    ''' <summary>
    ''' Reads address 948 first and fetches the table only when that value is not 1. For row i the
    ''' ten fields start at i*20+32 and step by 2, so row 0 uses addresses 32 to 50 and row 39 uses
    ''' 812 to 830. Each value is put into a picker or spinner, and the row text is then built from
    ''' those controls rather than from the raw replies.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs)
        'DOWNLOAD
        write("#1" & vbCr & "948" & vbCr)
        ' Val keeps only the leading number of the reply and gives 0 for text with no number, so
        ' an empty reply does not equal 1 and the table is read.
        Dim get_manual_override As Byte = Val(rx)
        Dim get_value As Integer

        If get_manual_override <> 1 Then
            Dim par_str As String
            Dim i As Integer
            Dim addr As Integer

            i = 0
            VProgressBar1.Minimum = 0
            VProgressBar1.Maximum = 39

            ' i runs from 0 to 39, the same range given to VProgressBar1, so every value set on
            ' the bar stays within its bounds.
            For i = 0 To 39 Step +1

                VProgressBar1.Value = i
                VProgressBar1.Update()
                addr = i * 20
                addr = addr + 32
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                convert_int_time(get_value)
                DateTimePicker6.Text = str_time
                addr = addr + 2
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                convert_int_time(get_value)
                DateTimePicker7.Text = str_time
                addr = addr + 2
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                NumericUpDown4.Value = get_value
                addr = addr + 2
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                NumericUpDown6.Value = get_value
                addr = addr + 2
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                NumericUpDown9.Value = get_value
                addr = addr + 2
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                NumericUpDown8.Value = get_value
                addr = addr + 2
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                NumericUpDown10.Value = get_value
                addr = addr + 2
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                NumericUpDown11.Value = get_value
                addr = addr + 2
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                NumericUpDown12.Value = get_value
                addr = addr + 2
                write("#1" & vbCr & addr & vbCr)
                get_value = Val(rx)
                NumericUpDown13.Value = get_value


                ' Builds the fixed-width row that Button7 later parses by position: a two-digit
                ' row number, the two five-character times, then eight three-digit values, all
                ' separated by three spaces, as in "01   00:00   23:59   100   100 ...". Button7's
                ' Mid offsets 6, 14, 22, 28 and onward depend on exactly this layout.
                par_str = Format(i + 1, "00") & "   " & DateTimePicker6.Text & "   " & DateTimePicker7.Text & "   "
                par_str = par_str & Format(NumericUpDown4.Value, "000") & "   "
                par_str = par_str & Format(NumericUpDown6.Value, "000") & "   "
                par_str = par_str & Format(NumericUpDown9.Value, "000") & "   "
                par_str = par_str & Format(NumericUpDown8.Value, "000") & "   "
                par_str = par_str & Format(NumericUpDown10.Value, "000") & "   "
                par_str = par_str & Format(NumericUpDown11.Value, "000") & "   "
                par_str = par_str & Format(NumericUpDown12.Value, "000") & "   "
                par_str = par_str & Format(NumericUpDown13.Value, "000")
            ' This assigns to an existing item, so ListBox1 must already hold 40 rows, such as
            ' those Button8 creates.
            ListBox1.Items(i) = par_str
                ListBox1.Update()

                ' By this point addr has moved on by 18, so the bar shows i*20+50, the last
                ' address read for the row; for row 39 that is 830.
                ProgressBar1.Value = addr

            Next
            RTB1.Text = RTB1.Text & "PAR table loaded.." & vbCr
            RTB1.Refresh()
        End If


        If get_manual_override = 1 Then
            RTB1.Clear()
            RTB1.Text = RTB1.Text & "Bali PAR Program mounted. Reading PAR table from lamp disabled." & vbCr
            RTB1.Refresh()

        End If


    End Sub
    ''' <summary>
    ''' Fills 40 default rows numbered 01 to 40, in the same layout as downloaded rows, with times
    ''' 00:00 to 23:59 and every value set to 100.
    ''' </summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs)
        'CLEAR
        ListBox1.Items.Clear()
        Dim c As Byte
        Dim star_str As String

        For c = 1 To 40 Step +1

            star_str = Format(c, "00") & "   00:00   23:59   " & Format(100, "000") & "   " & Format(100, "000") & "   " & Format(100, "000") & "   " & Format(100, "000") & "   " & Format(100, "000") & "   " & Format(100, "000") & "   " & Format(100, "000") & "   " & Format(100, "000") & "   " & Format(100, "000")
            ListBox1.Items.Add(star_str)
        Next
    End Sub

    ''' <summary>
    ''' Parses each ListBox1 row by character position and writes its ten fields to the same
    ''' addresses Button6 reads, p*20+32 and then 2 apart. Values pass through the pickers and
    ''' spinners on the way, so each one must fit the range its control accepts.
    ''' </summary>
    Private Sub Button7_Click_1(sender As Object, e As EventArgs)
        'SAVE
        VProgressBar1.Maximum = 39
        VProgressBar1.Minimum = 0
        Dim i As Integer
        Dim m As Integer
        Dim p As Byte
        Dim par_str As String
        For p = 0 To 39 Step +1
            VProgressBar1.Value = p
            VProgressBar1.Update()
            par_str = ListBox1.Items(p)


            DateTimePicker6.Text = Mid(par_str, 6, 5)

            ' Times are sent as minutes since midnight. For example, 23:59 gives 60*23+59 = 1439.
            m = 60 * DateTimePicker6.Value.Hour + DateTimePicker6.Value.Minute
            i = p * 20
            i = i + 32
            ' A write is "#2", the address and the value, each followed by vbCr.
            write("#2" & vbCr & i & vbCr & m & vbCr)


            DateTimePicker7.Text = Mid(par_str, 14, 5)

            m = 60 * DateTimePicker7.Value.Hour + DateTimePicker7.Value.Minute

            i = i + 2
            write("#2" & vbCr & i & vbCr & m & vbCr)

            NumericUpDown4.Value = Val(Mid(par_str, 22, 3))

            i = i + 2
            write("#2" & vbCr & i & vbCr & NumericUpDown4.Value & vbCr)

            NumericUpDown6.Value = Val(Mid(par_str, 28, 3))

            i = i + 2
            write("#2" & vbCr & i & vbCr & NumericUpDown6.Value & vbCr)

            NumericUpDown9.Value = Val(Mid(par_str, 34, 3))

            i = i + 2
            write("#2" & vbCr & i & vbCr & NumericUpDown9.Value & vbCr)

            NumericUpDown8.Value = Val(Mid(par_str, 40, 3))

            i = i + 2
            write("#2" & vbCr & i & vbCr & NumericUpDown8.Value & vbCr)


            NumericUpDown10.Value = Val(Mid(par_str, 46, 3))


            i = i + 2
            write("#2" & vbCr & i & vbCr & NumericUpDown10.Value & vbCr)

            NumericUpDown11.Value = Val(Mid(par_str, 52, 3))


            i = i + 2
            write("#2" & vbCr & i & vbCr & NumericUpDown11.Value & vbCr)

            NumericUpDown12.Value = Val(Mid(par_str, 58, 3))

            i = i + 2
            write("#2" & vbCr & i & vbCr & NumericUpDown12.Value & vbCr)

            ' The last field is taken from the right end of the row. Right of 4 on "...   100"
            ' gives " 100", which Val turns into 100.
            NumericUpDown13.Value = Val(Microsoft.VisualBasic.Strings.Right(par_str, 4))

            i = i + 2
            write("#2" & vbCr & i & vbCr & NumericUpDown13.Value & vbCr)

            ' After each row, address 948 is set to 0. That is a value other than 1, so Button6
            ' will read the table rather than skip it.
            write("#2" & vbCr & 948 & vbCr & 0 & vbCr)

            ProgressBar1.Value = i
        Next
        RTB1.Text = RTB1.Text & "PAR table uploaded.." & vbCr
        RTB1.Refresh()
        ProgressBar1.Value = 50


    End Sub
    Private Sub Button9_Click_1(sender As Object, e As EventArgs)
        'EXIT Button
    End Sub

#End Region
#Region "Time & Date Tab"

    ''' <summary>
    ''' Reads address 18 into NumericUpDown5, then reads eight timer times at 1100 to 1114, two
    ''' apart, into the same pickers that Button18 writes from.
    ''' </summary>
    Private Sub Button16_Click_1(sender As Object, e As EventArgs)
        statustx()
        write("#1" & vbCr & 18 & vbCr)   'Read Auto Shutoff time

        Dim get_time As Integer = Val(rx)
        ' The division gives a fraction, which is rounded when it is stored back in the Integer,
        ' with ties going to the even number. So 90 becomes 2 (from 1.5), 150 also becomes 2 (from
        ' 2.5), and 100 becomes 2 (from about 1.67).
        get_time = get_time / 60
        NumericUpDown5.Value = get_time

        write("#1" & vbCr & 1100 & vbCr)    'Read Timer 1 on
        Dim gettime As Integer = Val(rx)
        ' convert_int_time returns its text through str_time, which is copied into the picker
        ' before the next call replaces it.
        convert_int_time(gettime)
        DateTimePicker8.Text = str_time
        write("#1" & vbCr & 1102 & vbCr)    'Read Timer 2 on
        gettime = Val(rx)
        convert_int_time(gettime)
        DateTimePicker9.Text = str_time
        write("#1" & vbCr & 1104 & vbCr)    'Read Timer 3 on
        gettime = Val(rx)
        convert_int_time(gettime)
        DateTimePicker12.Text = str_time

        write("#1" & vbCr & 1106 & vbCr)    'Read Timer 4 on
        gettime = Val(rx)
        convert_int_time(gettime)
        DateTimePicker13.Text = str_time

        write("#1" & vbCr & 1108 & vbCr)    'Read Timer 5 on
        gettime = Val(rx)
        convert_int_time(gettime)
        DateTimePicker24.Text = str_time

        write("#1" & vbCr & 1110 & vbCr)    'Read Timer 6 on
        gettime = Val(rx)
        convert_int_time(gettime)
        DateTimePicker25.Text = str_time

        write("#1" & vbCr & 1112 & vbCr)    'Read Timer 7 on
        gettime = Val(rx)
        convert_int_time(gettime)
        DateTimePicker26.Text = str_time

        write("#1" & vbCr & 1114 & vbCr)    'Read Timer 8 on
        gettime = Val(rx)
        convert_int_time(gettime)
        DateTimePicker27.Text = str_time



    End Sub
    ''' <summary>
    ''' Writes the eight pickers back to 1100 to 1114 in the same order Button16 reads them. Each
    ''' convert_time_int result is taken from int_time before the next conversion overwrites it.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs)
        'save timers
        convert_time_int(DateTimePicker8.Text)
        write("#2" & vbCr & 1100 & vbCr & int_time & vbCr)
        convert_time_int(DateTimePicker9.Text)
        write("#2" & vbCr & 1102 & vbCr & int_time & vbCr)
        convert_time_int(DateTimePicker12.Text)
        write("#2" & vbCr & 1104 & vbCr & int_time & vbCr)
        convert_time_int(DateTimePicker13.Text)
        write("#2" & vbCr & 1106 & vbCr & int_time & vbCr)
        convert_time_int(DateTimePicker24.Text)
        write("#2" & vbCr & 1108 & vbCr & int_time & vbCr)
        convert_time_int(DateTimePicker25.Text)
        write("#2" & vbCr & 1110 & vbCr & int_time & vbCr)
        convert_time_int(DateTimePicker26.Text)
        write("#2" & vbCr & 1112 & vbCr & int_time & vbCr)
        convert_time_int(DateTimePicker27.Text)
        write("#2" & vbCr & 1114 & vbCr & int_time & vbCr)
    End Sub
    Private Sub Button17_Click_1(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' On each tick, resets the vertical bar to its minimum.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs)
        VProgressBar1.Value = VProgressBar1.Minimum
    End Sub
    ''' <summary>
    ''' Writes 1 to address 1660 before the bulk writes and 0 after them. In between it sends fixed
    ''' values to 1900, 1902, 194, 196 and 198, then every non-empty comma-separated entry from
    ''' RichTextBox7.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click

        write("#2" & vbCr & 1660 & vbCr & 1 & vbCr)
        RTB1.Text = RTB1.Text & "Default settings programming in progress. Please wait..." & vbCr
        RTB1.Refresh()

        GroupBox26.Text = "Programming..."
        write("#2" & vbCr & 1900 & vbCr & 10000 & vbCr)
        write("#2" & vbCr & 1902 & vbCr & 10000 & vbCr)
        write("#2" & vbCr & 194 & vbCr & 120 & vbCr)
        write("#2" & vbCr & 196 & vbCr & 30 & vbCr)
        write("#2" & vbCr & 198 & vbCr & 3 & vbCr)

        Dim manual_mux_str As String = RichTextBox5.Text
        Dim restore_para_mux_str As String = RichTextBox7.Text
        ' Moves non-empty entries to the front in their original order, then trims the array to
        ' them. For example, "5,,7," splits into "5", "", "7", "" and ends as "5", "7".
        Dim restore_para_mux() As String = Split(restore_para_mux_str, ",")
        'Empty index extraction
        Dim i As Integer
        Dim counter As Integer
        counter = -1
        For i = 0 To restore_para_mux.Length - 1
            If restore_para_mux(i) <> "" Then
                counter = counter + 1
                restore_para_mux(counter) = restore_para_mux(i)
            End If
        Next i
        ' If every entry is empty, counter stays at -1. The bounds 0 To -1 then leave an empty
        ' array, so the loop below sends nothing.
        ReDim Preserve restore_para_mux(0 To counter)
        Dim address As Integer
        address = 0

        VProgressBar1a.Maximum = 1000
        VProgressBar1a.Minimum = 0
        For l As Long = 0 To restore_para_mux.Length - 1

            VProgressBar1a.Value = l
            VProgressBar1a.Update()
            Dim data As String = restore_para_mux(l)

            ' Entry l goes to address l*2+2, so the entries land at 2, 4, 6 and onward.
            address = l * 2
            address = address + 2
            write("#2" & vbCr & address & vbCr & data & vbCr)
            ' The status text is replaced on each pass, not added to, so only one line shows
            ' during the transfer.
            RTB1.Text = "Sending backup file to doser memory..." & vbCr


        Next

        RTB1.Text = "Doser default configuration successfully restored!"
        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)
        Dim saved_text As String
        saved_text = RTB1.Text
        ' Counts down from 10 through 0, which is eleven passes with pause(1000) between updates,
        ' before telling the user to restart.
        Dim timeout As Integer
        timeout = 10
        Do
            RTB1.Text = saved_text & vbCr & "Data saving in progress. Please wait..  " & timeout
            RTB1.Refresh()
            pause(1000)
            timeout = timeout + -1
        Loop Until timeout < 0
        RTB1.Text = RTB1.Text & vbCr & "Done. Please restart your doser and run software again.." & vbCr
        RTB1.Refresh()

    End Sub
    ''' <summary>
    ''' Reads addresses 12, 14 and 16 between statustx and statusrx. Only the value from 12 feeds
    ''' the date calculation below.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        statustx()
        write("#1" & vbCr & "12" & vbCr) 'MONTH
        Dim m As String = rx
        write("#1" & vbCr & "14" & vbCr) 'DAY
        Dim d As String = rx
        write("#1" & vbCr & "16" & vbCr) 'YEAR
        Dim y As String = rx
        statusrx()

        Dim x As Integer = Val(m)
        Dim year As Integer = 2000
        Dim date_time As Date = New Date(year, 1, 1)

        ' Treats the value from address 12 as a day count from 1 January 2000. A value of 1 gives
        ' 1 January, and 32 gives 1 February 2000.
        Dim current_date As Date = date_time.AddDays(x - 1)

        write("#1" & vbCr & "16" & vbCr) 'YEAR
        write("#1" & vbCr & "14" & vbCr) 'DAY
        Dim date_get As Byte = Val(rx)


    End Sub

#End Region
#Region "Light Channels Tab"

    Private Sub Button10_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub ListBox1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Label9_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Label17_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button10_Click_1(sender As Object, e As EventArgs)

    End Sub

#End Region
#Region "USB"

    Private Sub VButton1_Click(sender As Object, e As EventArgs) Handles VButton1.Click

    End Sub
#End Region

#Region "GROUPS"
    Private Sub RadPageViewPage2_Paint(sender As Object, e As PaintEventArgs)

    End Sub
    Private Sub Label23_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs)
        RTB1.Text = "Manual Override light test"
        statustx()
        ' Unlike the #1 and #2 commands, this one carries no address or value.
        write("#202" & vbCr)
        ' write() has left the whole reply in rx, so it is checked once. Option Compare Text makes
        ' the match ignore case.
        If Not rx = "Resetting..." Then RTB1.Text = RTB1.Text & " - no answer"

    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Works only while CheckBox6 is checked. It converts both pickers to int_time values, adds
    ''' NumericUpDown5 to each, and shows the sums in Label8 and Label9, with the first unadjusted
    ''' value in Label33.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs)
        If CheckBox6.Checked = True Then convert_time_int(DateTimePicker1.Text)
        If CheckBox6.Checked = True Then
            ' int_time is shared, so the first result is copied here before converting
            ' DateTimePicker2 overwrites it.
            Dim int_time1 As Integer = int_time
            Dim int_time1_1 As Integer = int_time1 + NumericUpDown5.Value
            Label33.Text = int_time1
            convert_time_int(DateTimePicker2.Text)
            Dim int_time2 As Integer = int_time
            Dim int_time2_1 As Integer = int_time2 + NumericUpDown5.Value


            Label8.Text = int_time1_1
            Label9.Text = int_time2_1

        End If


    End Sub
    Private Sub RectangleShape1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Label40_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Matches NumericUpDown1_ValueChanged line for line, so a change in either control recomputes
    ''' the same three labels. The two must be kept in step when either is edited.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs)
        If CheckBox6.Checked = True Then convert_time_int(DateTimePicker1.Text)
        If CheckBox6.Checked = True Then
            Dim int_time1 As Integer = int_time
            Dim int_time1_1 As Integer = int_time1 + NumericUpDown5.Value
            Label33.Text = int_time1
            convert_time_int(DateTimePicker2.Text)
            Dim int_time2 As Integer = int_time
            Dim int_time2_1 As Integer = int_time2 + NumericUpDown5.Value


            Label8.Text = int_time1_1
            Label9.Text = int_time2_1

        End If
    End Sub
    Private Sub Label40_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label41_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub label16_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Label43_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button14_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label42_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label44_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label33_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label48_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label53_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button19_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadPageViewPage4_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub Label55_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label53_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub NumericUpDown2_ValueChanged(sender As Object, e As EventArgs)

    End Sub


#End Region

#Region "SOFTWARE Update"
    ''' <summary>
    ''' Each handler in this region opens the firmware form only when ver is 1 and does nothing
    ''' otherwise.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
        If (ver = 1) Then
            firmware.Show()
        End If

    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs)
        If (ver = 1) Then
            firmware.Show()
        End If

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs)
        If (ver = 1) Then
            firmware.Show()
        End If

    End Sub

    Private Sub Button14_Click_2(sender As Object, e As EventArgs)
        If (ver = 1) Then
            firmware.Show()
        End If

    End Sub

#End Region

End Class
