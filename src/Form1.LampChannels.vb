' Handles the form's buttons, sliders and boxes that exchange values with a lamp over SerialPort1
' through write. Handlers that need a reply read the shared rx right after a write. Values are set
' with '#2', address, value and fetched with '#1', address, each part ended by a carriage return,
' and scenario tables sit at even addresses from 32, one value every 2. A scenario is read address
' by address into RichTextBox1 as comma-separated text, saved to and loaded from a file as RTF,
' and uploaded back by position. Connecting runs the '#89' handshake first and sets ver, which
' VCheckBox2_CheckedChanged checks, and frmver. Option Compare Text makes the reply checks here
' ignore case.
Option Compare Text
Imports System.IO
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports VIBlend.ScreenTips
Imports VIBlend.UI.FormBehavior
Imports VIBlend.WinForms.Controls
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the short scenario block: sends '#1' with every even address from 32 to 352, 161 in
    ''' all, appends each rx to RichTextBox1 with a comma, then saves the box. The bar's range
    ''' matches the addresses, so its Value is the address being read.
    ''' </summary>
    Private Sub Button19_Click_1(sender As System.Object, e As System.EventArgs)
        RTB1.Text = RTB1.Text & "PAR scenario during encoding. Please wait.." & vbCr
        RTB1.Refresh()
        RichTextBox1.Clear()
        VProgressBar1.Minimum = 32
        VProgressBar1.Maximum = 352
        Dim n As Integer = 32

        Do Until n > 352
            VProgressBar1.Value = n
            VProgressBar1.Refresh()
            ' rx is taken right after this write, so the value listed for an address is whatever
            ' rx holds once write returns.
            write("#1" & vbCr & n & vbCr)
            ' Every value gets a trailing comma, the last included; the upload handlers drop the
            ' resulting empty entry when they split the text.
            RichTextBox1.Text = RichTextBox1.Text & rx & ","

            n = n + 2
        Loop
        RTB1.Text = RTB1.Text & "PAR scenario reading is finished.." & vbCr & " Preparing for file export.." & vbCr
        RTB1.Refresh()
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Filter = "DrasaRex Script [*.pss*]|*.pss|All Files [*.*]|*.*"
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.Title = "Save PAR scenario "
        ' The dialog result is not checked. On cancel FileName is empty, the write throws, and the
        ' message tells the user that nothing was saved.
        SaveFileDialog1.ShowDialog(Me)
        Try
            Dim sw As StreamWriter = System.IO.File.CreateText(SaveFileDialog1.FileName)
            ' The file holds RichTextBox1's RTF, not its plain text; the open handlers load it
            ' back through Rtf, and the uploads read Text, so no RTF markup reaches the value
            ' list.
            sw.Write(RichTextBox1.Rtf)
            sw.Flush()
            sw.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub


    ''' <summary>
    ''' Loads a saved scenario into RichTextBox1 for upload; the box is cleared before the dialog,
    ''' so a cancel leaves it empty.
    ''' </summary>
    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs)
        Dim srd As StreamReader
        Dim OpenFileDialog1 As New OpenFileDialog
        RichTextBox1.Clear()
        OpenFileDialog1.Filter = "DrasaRex Script [*.pss*]|*.pss|All Files [*.*]|*.*"
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.Title = "Open PAR scenario file"
        OpenFileDialog1.ShowDialog(Me)
        Try
            ' Opening and closing the dialog's own stream throws when no file was chosen, which
            ' sends control to the message box before any read.
            OpenFileDialog1.OpenFile().Close()
            srd = System.IO.File.OpenText(OpenFileDialog1.FileName)
            ' Using disposes the reader even if assigning the Rtf fails.
            Using srd
                RichTextBox1.Rtf = srd.ReadToEnd
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        RichTextBox1.Update()
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button27_Click_1(sender As System.Object, e As System.EventArgs)
        RichTextBox1.Clear()
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    Private Sub Button21_Click_1(sender As System.Object, e As System.EventArgs)
        firmware.Show()

    End Sub


    Private Sub Button22_Click_1(sender As System.Object, e As System.EventArgs)
        firmware.Show()
    End Sub

    Private Sub VTabPage1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label54_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Uploads the comma list in RichTextBox1: the n-th non-empty value goes to address 32 + 2n, so
    ''' a list read by Button19_Click_1 returns to the addresses it came from.
    ''' </summary>
    Private Sub Button27_Click_2(sender As System.Object, e As System.EventArgs)
        Dim addr As Integer
        Dim n As Integer
        Dim i As Integer
        Dim w As String
        Dim list_text = RichTextBox1.Text
        Dim SplitByComma() As String
        ' Empty text still splits into one empty string, and doubled or trailing commas leave
        ' empty entries, so the loop below packs the non-empty ones to the front.
        SplitByComma = Split(list_text, ",")
        i = -1
        ' i ends as the index of the last value kept; "10,,20," splits into four entries, packing
        ' leaves "10" and "20" at 0 and 1, and i is 1.
        For x As Integer = 0 To SplitByComma.Length - 1
            If SplitByComma(x) <> "" Then
                i = i + 1
                SplitByComma(i) = SplitByComma(x)
            End If
        Next
        ' With i at -1 this leaves a zero-length array.
        ReDim Preserve SplitByComma(i)
        addr = 0
        VProgressBar1.Maximum = Math.Max(0, SplitByComma.Length - 1)
        VProgressBar1.Minimum = 0
        ' An empty list skips the loop; the bar's Maximum stays at 0, as a negative one throws.
        For n = 0 To SplitByComma.Length - 1
            VProgressBar1.Value = n
            VProgressBar1.Update()
            w = SplitByComma(n)
            ' Example: the third value, n = 2, goes to 2 × 2 + 32 = 36.
            addr = n * 2
            addr = addr + 32
            write("#2" & vbCr & addr & vbCr & w & vbCr)
            ' The log is replaced, not appended, so RTB1 shows only the latest pair, with no
            ' spaces, as in "Address36value5".
            RTB1.Text = "Address" & addr & "value" & w
            pause(200)
        Next
    End Sub

    Private Sub VToggleButton1_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub VToggleButton2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Fetches address 32 and writes its value to address 4, between statustx and statusrx.
    ''' </summary>
    Private Sub Button28_Click(sender As System.Object, e As System.EventArgs)
        statustx()
        write("#1" & vbCr & 32 & vbCr)
        Dim str As String
        ' Val keeps only a leading number, so a reply such as "12abc" becomes "12" and a
        ' non-numeric reply becomes "0".
        str = Val(rx)
        write("#2" & vbCr & 4 & vbCr & str & vbCr)

        statusrx()
    End Sub


    Private Sub VToggleButton1_Click_1(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub DateTimePicker6_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub VTrackBar1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub RadHScrollBar1_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs)

    End Sub

    Private Sub VTabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub VTrackBar1_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub NumericUpDown6_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub GroupBox10_Enter(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub VDataGridViewGroupsHeader1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs the '#89' handshake: "ABCDEFGH" or "3ch" leaves the port open and does nothing more
    ''' here, "Err" sends '#88' and disconnects, and any other reply disconnects as a failure.
    ''' </summary>
    Private Sub Button24_Click(sender As System.Object, e As System.EventArgs)
        RTB1.Text = RTB1.Text & "Attempting to connect with DrasaRex lamp" & vbCr
        RTB1.Refresh()
        connect()
        pause(500)
        write("#89" & vbCr)
        ' The And makes this true only when rx matches neither accepted reply; with Option Compare
        ' Text, "3CH" also counts as a match.
        If rx <> "ABCDEFGH" And rx <> "3ch" Then
            If rx = "Err" Then
                pause(200)
                write("#88" & vbCr)
                RTB1.Text = RTB1.Text & "The wrong software was detected in the lamp. Upgrade if possible. " & rx & vbCr
                RTB1.Refresh()
                disconnect()
            Else

                disconnect()
                RTB1.Text = RTB1.Text & "Connection attempt failed." & vbCr
                RTB1.Refresh()
            End If
        Else

        End If

    End Sub


    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs)

    End Sub

    Private Sub GroupBox4_Enter(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Waits before sending '#87' with the name text, then logs whatever rx holds afterwards.
    ''' </summary>
    Private Sub Button24_Click_2(sender As System.Object, e As System.EventArgs)

        RTB1.Text = RTB1.Text & "Setting Bluetooth name, please wait..." & vbCr
        RTB1.Refresh()
        pause(2000)
        write("#87" & vbCr & "DrasaRex LED" & vbCr)
        RTB1.Text = RTB1.Text & rx & vbCr

    End Sub

    Private Sub Button31_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '#Convert time in sunrise / sunset

        If CheckBox6.Checked = True Then

            ' With CheckBox6 ticked, converts both pickers through convert_time_int, which leaves
            ' its result in the shared int_time, and adds the NumericUpDown5 offset to each.
            Dim minutes As Integer
            convert_time_int(DateTimePicker1.Text)
            minutes = int_time + NumericUpDown5.Value
            Dim minutes_dawn As Integer = minutes
            ' Label33 must be set here, before the second convert_time_int call overwrites
            ' int_time; it shows the first picker's value without the offset.
            Label33.Text = int_time
            convert_time_int(DateTimePicker2.Text)
            minutes = int_time + NumericUpDown5.Value
            Dim minutes_dusk As Integer = minutes
            ' Example: an int_time of 420 with an offset of 15 shows 435 in Label8.
            Label8.Text = minutes_dawn
            Label9.Text = minutes_dusk

        End If
    End Sub


    Private Sub Label47_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub VCheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs)

        ' Button39_Click sets ver to 1 when the handshake reply is "ABCDEFGH".
        If ver = 1 Then
            firmware.Show()
        End If

    End Sub



    Private Sub VCheckBox4_CheckedChanged(sender As System.Object, e As System.EventArgs)


    End Sub

    Private Sub Label14_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button33_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub Menu_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs)

    End Sub


    ''' <summary>
    ''' Same handshake as Button24_Click, but a success also records the firmware version; any
    ''' runtime error jumps to err, which reports it and disconnects.
    ''' </summary>
    Private Sub Button39_Click(sender As System.Object, e As System.EventArgs)
        On Error GoTo err

        RTB1.Text = RTB1.Text & "Attempting to connect DrasaRex lamp" & vbCr
        RTB1.Refresh()
        connect()
        pause(500)
        write("#89" & vbCr)
        If rx <> "ABCDEFGH" And rx <> "3ch" Then
            If rx = "Err" Then
                pause(200)
                write("#88" & vbCr)
                RTB1.Text = RTB1.Text & "Incorrect version of the firmware. Upgrade if possible: " & rx & vbCr
                RTB1.Refresh()
                disconnect()
            Else

                disconnect()
                RTB1.Text = RTB1.Text & "Connection attempt failed." & vbCr
                RTB1.Refresh()
            End If
        Else
            ' Reaching here means rx is "ABCDEFGH" or "3ch", so only the "ABCDEFGH" reply sets ver
            ' and opens the firmware form.
            If rx <> "3ch" Then
                ver = 1
                firmware.Show()
            End If
            pause(200)
            write("#88" & vbCr)

            ' The version logged and stored in frmver is rx as it stands after the '#88' write,
            ' not the handshake reply; Val turns a non-numeric reply into 0.
            RTB1.Text = RTB1.Text & "Attempting to connect the lamp has been completed successfully" & vbCr & "Firmware version: " & rx & vbCr
            frmver = Val(rx)
            RTB1.Refresh()
            pause(500)
        End If
        ' Exit Sub keeps the normal path from falling into the error handler.
        Exit Sub

err:
        MsgBox(Err.Description, MsgBoxStyle.Critical, My.Application.Info.Title)
        disconnect()
    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button39_Click_1(sender As System.Object, e As System.EventArgs)
        ' Writes a fixed 0 to address 968 and reads no reply.
        write("#2" & vbCr & 968 & vbCr & 0 & vbCr)

    End Sub


    Private Sub Button40_Click(sender As System.Object, e As System.EventArgs)



    End Sub

    Private Sub VTrackBar6_ValueChanged(sender As System.Object, e As System.EventArgs)


    End Sub

    Private Sub VTrackBar4_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub VTrackBar9_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub VTrackBar5_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub VTrackBar10_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub VTrackBar7_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub VTrackBar8_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Works as Button20_Click does: the box is cleared first, and the stream check below turns a
    ''' cancelled dialog into an error message.
    ''' </summary>
    Private Sub Button45_Click(sender As System.Object, e As System.EventArgs)
        Dim srd As StreamReader
        Dim OpenFileDialog1 As New OpenFileDialog
        RichTextBox1.Clear()
        OpenFileDialog1.Filter = "DrasaRex Script [*.pss*]|*.pss|All Files [*.*]|*.*"
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.Title = "Open PAR scenario file"
        OpenFileDialog1.ShowDialog(Me)
        Try
            OpenFileDialog1.OpenFile().Close()
            srd = System.IO.File.OpenText(OpenFileDialog1.FileName)
            Using srd
                RichTextBox1.Rtf = srd.ReadToEnd
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        RichTextBox1.Update()
    End Sub


    Private Sub Button44_Click(sender As System.Object, e As System.EventArgs)
        Dim addr As Integer
        Dim n As Integer
        Dim i As Integer
        Dim w As String
        Dim list_text = RichTextBox1.Text
        Dim SplitByComma() As String
        SplitByComma = Split(list_text, ",")
        i = -1
        For x As Integer = 0 To SplitByComma.Length - 1
            If SplitByComma(x) <> "" Then
                i = i + 1
                SplitByComma(i) = SplitByComma(x)
            End If
        Next
        ReDim Preserve SplitByComma(i)
        addr = 0
        VProgressBar1.Maximum = Math.Max(0, SplitByComma.Length - 1)
        VProgressBar1.Minimum = 0
        ' Same loop as Button27_Click_2, for the 401 values of a 32 to 832 read from
        ' Button46_Click.
        For n = 0 To SplitByComma.Length - 1
            VProgressBar1.Value = n
            VProgressBar1.Update()
            w = SplitByComma(n)
            addr = n * 2
            addr = addr + 32
            write("#2" & vbCr & addr & vbCr & w & vbCr)
            RTB1.Text = "Address" & addr & "value" & w
            pause(200)
        Next
    End Sub

    ''' <summary>
    ''' Reads the long block, every even address from 32 to 832, 401 values, the same way as
    ''' Button19_Click_1, and saves it with the same dialog and format.
    ''' </summary>
    Private Sub Button46_Click(sender As System.Object, e As System.EventArgs)
        RTB1.Text = RTB1.Text & "PAR scenario during encoding. Please wait.." & vbCr
        RTB1.Refresh()
        RichTextBox1.Clear()
        VProgressBar1.Minimum = 32
        VProgressBar1.Maximum = 832
        Dim n As Integer = 32

        Do Until n > 832
            VProgressBar1.Value = n
            VProgressBar1.Refresh()
            write("#1" & vbCr & n & vbCr)
            RichTextBox1.Text = RichTextBox1.Text & rx & ","

            n = n + 2
        Loop
        RTB1.Text = RTB1.Text & "PAR scenario reading is finished.." & vbCr & " Preparing for file export.." & vbCr
        RTB1.Refresh()
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Filter = "DrasaRex Script [*.pss*]|*.pss|All Files [*.*]|*.*"
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.Title = "Save PAR scenario "
        SaveFileDialog1.ShowDialog(Me)
        Try
            Dim sw As StreamWriter = System.IO.File.CreateText(SaveFileDialog1.FileName)
            sw.Write(RichTextBox1.Rtf)
            sw.Flush()
            sw.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub NumericUpDown4_ValueChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the port without the '#89' handshake and enables TabPage3 and TabPage8 whatever the
    ''' lamp replies, so ver and frmver keep their earlier values.
    ''' </summary>
    Private Sub Button49_Click(sender As System.Object, e As System.EventArgs) Handles Button49.Click
        RTB1.Text = RTB1.Text & "Attempting to connect Kore 5th Doser" & vbCr
        RTB1.Refresh()
        connect()
        pause(500)
        pause(200)

        RTB1.Text = RTB1.Text & "Emergency connect completed successfully..." & vbCr
        RTB1.Refresh()
        pause(500)
        TabPage3.Enabled = True
        TabPage8.Enabled = True

    End Sub

    Private Sub NChartControl1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button35_Click(sender As System.Object, e As System.EventArgs)

    End Sub
    Private Sub Button50_Click(sender As System.Object, e As System.EventArgs)
        ' Sends ComboBox3's selected index to address 930, with an extra carriage return; with
        ' nothing selected the index is -1, and -1 is sent.
        write("#2" & vbCr & 930 & vbCr & ComboBox3.SelectedIndex & vbCr & vbCr)
        RTB1.Text = ComboBox3.SelectedIndex
    End Sub

    Private Sub Button51_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub VTabPage7_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub Button41_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Scales the slider into NumericUpDown4 by dividing by 2.5 and, only while the port is open
    ''' and CheckBox3 is enabled, ticked or not, writes the unscaled slider value to address 950.
    ''' </summary>
    Private Sub VTrackBar19_ValueChanged(sender As System.Object, e As System.EventArgs) Handles VTrackBar19.ValueChanged
        Dim tmp As Byte
        ' The Double quotient is rounded on conversion to Byte: 100 gives 40, 3 gives 1.2 and thus
        ' 1, 4 gives 2; a slider value of 639 or more exceeds 255 and overflows.
        tmp = VTrackBar19.Value / 2.5
        NumericUpDown4.Value = tmp
        If SerialPort1.IsOpen = True Then
            If CheckBox3.Enabled = True Then
                write("#2" & vbCr & 950 & vbCr & VTrackBar19.Value & vbCr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as VTrackBar19_ValueChanged, for NumericUpDown6 and address 952.
    ''' </summary>
    Private Sub VTrackBar14_ValueChanged(sender As System.Object, e As System.EventArgs)
        Dim tmp As Byte
        tmp = VTrackBar14.Value / 2.5
        NumericUpDown6.Value = tmp
        If SerialPort1.IsOpen = True Then
            If CheckBox3.Enabled = True Then
                write("#2" & vbCr & 952 & vbCr & VTrackBar14.Value & vbCr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, for NumericUpDown9 and address 956.
    ''' </summary>
    Private Sub VTrackBar13_ValueChanged(sender As System.Object, e As System.EventArgs)
        Dim tmp As Byte
        tmp = VTrackBar13.Value / 2.5
        NumericUpDown9.Value = tmp
        If SerialPort1.IsOpen = True Then
            If CheckBox3.Enabled = True Then
                write("#2" & vbCr & 956 & vbCr & VTrackBar13.Value & vbCr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, for NumericUpDown8 and address 954.
    ''' </summary>
    Private Sub VTrackBar11_ValueChanged(sender As System.Object, e As System.EventArgs)
        Dim tmp As Byte
        tmp = VTrackBar11.Value / 2.5
        NumericUpDown8.Value = tmp
        If SerialPort1.IsOpen = True Then
            If CheckBox3.Enabled = True Then
                write("#2" & vbCr & 954 & vbCr & VTrackBar11.Value & vbCr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, for NumericUpDown10 and address 958.
    ''' </summary>
    Private Sub VTrackBar17_ValueChanged(sender As System.Object, e As System.EventArgs)
        Dim tmp As Byte
        tmp = VTrackBar17.Value / 2.5
        NumericUpDown10.Value = tmp
        If SerialPort1.IsOpen = True Then
            If CheckBox3.Enabled = True Then
                write("#2" & vbCr & 958 & vbCr & VTrackBar17.Value & vbCr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, for NumericUpDown11 and address 960.
    ''' </summary>
    Private Sub VTrackBar12_ValueChanged(sender As System.Object, e As System.EventArgs)
        Dim tmp As Byte
        tmp = VTrackBar12.Value / 2.5
        NumericUpDown11.Value = tmp
        If SerialPort1.IsOpen = True Then
            If CheckBox3.Enabled = True Then
                write("#2" & vbCr & 960 & vbCr & VTrackBar12.Value & vbCr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, for NumericUpDown12 and address 964.
    ''' </summary>
    Private Sub VTrackBar18_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VTrackBar18.ValueChanged
        Dim tmp As Byte
        tmp = VTrackBar18.Value / 2.5
        NumericUpDown12.Value = tmp
        If SerialPort1.IsOpen = True Then
            If CheckBox3.Enabled = True Then
                write("#2" & vbCr & 964 & vbCr & VTrackBar18.Value & vbCr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Unlike the other sliders, the Byte holds the raw value, so values above 255 overflow here,
    ''' and the quotient reaches NumericUpDown13 unrounded: 3 gives 1.2. It writes to address 962.
    ''' </summary>
    Private Sub VTrackBar16_ValueChanged(sender As System.Object, e As System.EventArgs)
        Dim tmp As Byte
        tmp = VTrackBar16.Value
        NumericUpDown13.Value = tmp / 2.5
        If SerialPort1.IsOpen = True Then
            If CheckBox3.Enabled = True Then
                write("#2" & vbCr & 962 & vbCr & VTrackBar16.Value & vbCr)
            End If
        End If

    End Sub

    Private Sub Button48_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Turns the 40 rows of ListBox1 into the 400-value comma list Button44_Click uploads: each row
    ''' gives two times as minutes and eight numeric fields. ListBox1 must hold at least 40 items or
    ''' Items(n) throws.
    ''' </summary>
    Private Sub Button28_Click_1(sender As System.Object, e As System.EventArgs) Handles Button28.Click
        Dim address As Integer
        Dim minutes As Integer
        Dim n As Byte
        Dim r As String

        RichTextBox1.Clear()
        VProgressBar1.Maximum = 39
        VProgressBar1.Minimum = 0
        For n = 0 To 39
            VProgressBar1.Value = n
            VProgressBar1.Update()
            r = ListBox1.Items(n)
            ' Rows are fixed-width: times start at characters 6 and 14, five characters each, and
            ' fields start every 6 characters from 22 to 58, three characters each, with the last
            ' field taken from the row's final four characters.
            DateTimePicker6.Text = Mid(r, 6, 5)
            ' Parsing goes through the picker so its Hour and Minute give 60 × hour + minute; a
            ' time of 07:30 yields 450.
            minutes = 60 * DateTimePicker6.Value.Hour + DateTimePicker6.Value.Minute
            ' address follows the layout Button44_Click recomputes from list position: row n spans
            ' 32 + 20n to 50 + 20n, so row 1 starts at 52, which is 32 + 2 × 10 for the 11th
            ' value.
            address = n * 20
            address = address + 32
            RichTextBox1.Text = RichTextBox1.Text & minutes & ","
            DateTimePicker7.Text = Mid(r, 14, 5)
            minutes = 60 * DateTimePicker7.Value.Hour + DateTimePicker7.Value.Minute
            address = address + 2
            RichTextBox1.Text = RichTextBox1.Text & minutes & ","
            ' Each field passes through its NumericUpDown, which throws if the number lies outside
            ' that control's range; Val returns 0 for a blank or non-numeric field.
            NumericUpDown4.Value = Val(Mid(r, 22, 3))
            address = address + 2
            RichTextBox1.Text = RichTextBox1.Text & NumericUpDown4.Value & ","
            NumericUpDown6.Value = Val(Mid(r, 28, 3))
            address = address + 2
            RichTextBox1.Text = RichTextBox1.Text & NumericUpDown6.Value & ","
            NumericUpDown9.Value = Val(Mid(r, 34, 3))
            address = address + 2
            RichTextBox1.Text = RichTextBox1.Text & NumericUpDown9.Value & ","
            NumericUpDown8.Value = Val(Mid(r, 40, 3))
            address = address + 2
            RichTextBox1.Text = RichTextBox1.Text & NumericUpDown8.Value & ","
            NumericUpDown10.Value = Val(Mid(r, 46, 3))
            address = address + 2
            RichTextBox1.Text = RichTextBox1.Text & NumericUpDown10.Value & ","
            NumericUpDown11.Value = Val(Mid(r, 52, 3))
            address = address + 2
            RichTextBox1.Text = RichTextBox1.Text & NumericUpDown11.Value & ","
            NumericUpDown12.Value = Val(Mid(r, 58, 3))
            address = address + 2
            RichTextBox1.Text = RichTextBox1.Text & NumericUpDown12.Value & ","
            NumericUpDown13.Value = Val(Microsoft.VisualBasic.Right(r, 4))
            address = address + 2
            RichTextBox1.Text = RichTextBox1.Text & NumericUpDown13.Value & ","
            RichTextBox1.Update()
        Next
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Sends 1 on ticking and 0 on unticking, as long as the box is enabled.
        If CheckBox3.Enabled = True Then
            write("#2" & vbCr & 970 & vbCr & If(CheckBox3.Checked, 1, 0) & vbCr)
        End If
    End Sub

    ''' <summary>
    ''' Writes 0 to address 970 directly, so the lamp receives it even when CheckBox3 is disabled or
    ''' already clear, cases in which CheckBox3_CheckedChanged sends nothing.
    ''' </summary>
    Private Sub Button99_Click(sender As System.Object, e As System.EventArgs) Handles Button99.Click
        write("#2" & vbCr & 970 & vbCr & 0 & vbCr)
        ' If the box was ticked, clearing it raises CheckedChanged. While CheckBox3 is enabled,
        ' that handler writes the same 0 to address 970 again.
        CheckBox3.Checked = False
    End Sub

    ''' <summary>
    ''' Attached to the same VTrackBar19 event as VTrackBar19_ValueChanged; being empty, it adds
    ''' nothing to that event.
    ''' </summary>
    Private Sub VTrackBar19_ValueChanged_1(sender As System.Object, e As System.EventArgs) Handles VTrackBar19.ValueChanged

    End Sub
End Class
