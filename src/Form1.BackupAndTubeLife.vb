' Handles buttons that copy values at even-numbered addresses to and from RTF files, send and read
' back a set of mode values, and show elapsed-time bars for four stored dates. Every exchange goes
' through write: "#2", address, value stores a value, and after each "#1", address call the code
' takes the reply from rx, so it relies on write leaving that reply there. The backup/restore pair
' and the export/import pair share one file format. Each value read is appended with a comma to
' RichTextBox5, and the box's RTF is saved. Loading parses the box's text back into values, and
' value k goes to address 2 + 2k. Option Compare Text makes = and <> on strings ignore case.
Option Compare Text

Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the 612 even addresses 2 to 1224 into a comma-separated list, saves that list's RTF to
    ''' a file chosen by the user, then closes the form. Address 1660 is set to 1 for the whole read
    ''' and reset to 0 after the save attempt, before the form closes.
    ''' </summary>
    Private Sub Button59_Click(sender As System.Object, e As System.EventArgs) Handles Button59.Click
        Dim backupfile As StreamWriter
        Dim O_backup As SaveFileDialog
        Dim kk As Int32

        write("#2" & vbCr & 1660 & vbCr & 1 & vbCr)

        RTB1.Text = RTB1.Text & "Memory backup encoding. Please wait.." & vbCr
        RTB1.Refresh()

        RichTextBox5.Clear()

        VProgressBar1a.Minimum = 2
        VProgressBar1a.Maximum = 1224
        GroupBox26.Text = "Memory backup progress"

        ' kk runs 2, 4, ..., 1224, which is 612 reads. The progress bar's Minimum and Maximum
        ' match these bounds, so Value stays in range.
        For kk = 2 To 1224 Step 2
Backup:     VProgressBar1a.Value = kk
            VProgressBar1a.Refresh()

            write("#1" & vbCr & kk & vbCr)

            ' Each value gets a trailing comma, so the text ends with a comma; the restore drops
            ' the empty entry that this produces.
            RichTextBox5.Text = RichTextBox5.Text & rx & ","

        Next kk

        RTB1.Text = RTB1.Text & "Memory backup is finished.." & vbCr & "After file export application will shutdown - please start it again" & vbCr & " Preparing for file export.." & vbCr

        RTB1.Refresh()

        O_backup = New SaveFileDialog
        O_backup.Filter = "DrasaRex Script [*.mbf*]|*.mbf|All Files [*.*]|*.*"
        O_backup.CheckPathExists = True
        O_backup.Title = "Save backup file "

        O_backup.ShowDialog(Me)

        Try

            ' If the dialog is cancelled, FileName is empty and CreateText throws; the message
            ' tells the user that nothing was written. An existing file of the same name is
            ' replaced.
            backupfile = File.CreateText(O_backup.FileName)
            ' Saving Rtf rather than Text puts RTF markup in the file. The restore loads it back
            ' through Rtf, which accepts only RTF, so the two sides must stay paired.
            backupfile.Write(RichTextBox5.Rtf)
            backupfile.Flush()
            backupfile.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)

        ' The form closes whether or not the file was written, so the values read above are kept
        ' only in the file; a failed write is reported above first.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Loads a file written by Button59_Click and writes its first 612 values back to addresses 2
    ''' to 1224. Address 1660 is held at 1 during the transfer and reset to 0 afterwards, and also
    ''' when loading fails.
    ''' </summary>
    Private Sub Button78_Click(sender As System.Object, e As System.EventArgs) Handles Button78.Click
        Dim kk As Long
        Dim configfile As StreamReader
        Dim O_backupr As OpenFileDialog
        Dim rr As String
        Dim tr As String

        write("#2" & vbCr & 1660 & vbCr & 1 & vbCr)

        O_backupr = New OpenFileDialog
        RichTextBox5.Clear()
        O_backupr.Filter = "DrasaRex Script [*.mbf*]|*.mbf|All Files [*.*]|*.*"
        O_backupr.CheckFileExists = True
        O_backupr.Title = "Open backup file"

        O_backupr.ShowDialog(Me)
        Try
            ' Opening and closing the chosen file makes a cancelled dialog fail here, because
            ' OpenFile rejects an empty FileName. The Catch path then reports it, resets 1660 and
            ' returns.
            O_backupr.OpenFile().Close()
            configfile = File.OpenText(O_backupr.FileName)
            Using configfile
                ' Assigning Rtf throws for text that is not RTF, so a plain comma list written in
                ' a text editor is rejected and goes to the Catch path.
                RichTextBox5.Rtf = configfile.ReadToEnd()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)
            Exit Sub
        End Try

        RichTextBox5.Update()

        tr = RichTextBox5.Text

        Dim textToProcess As String = RichTextBox5.Text
        Dim words() As String
        ' Example: the text "12,0,,7," splits into "12", "0", "", "7", "". The loop below packs
        ' the non-empty entries to the front, leaving "12", "0", "7" after the ReDim.
        words = Split(textToProcess, ",")

        Dim newStringArrayIndex As Integer = -1

        Dim arrayIndex As Integer

        ' newStringArrayIndex is the last packed slot and never passes arrayIndex, so copying in
        ' place never overwrites an entry that has not been read yet.
        For arrayIndex = 0 To words.Length - 1
            If (words(arrayIndex) <> "") Then
                newStringArrayIndex += 1
                words(newStringArrayIndex) = words(arrayIndex)
            End If
        Next arrayIndex

        ' With no non-empty entries the index stays -1 and ReDim Preserve leaves a zero-length
        ' array. Values past the 612th are kept but never sent.
        ReDim Preserve words(newStringArrayIndex)
        Dim x As Integer
        x = 0

        VProgressBar1a.Maximum = 611
        VProgressBar1a.Minimum = 0
        ' Word kk goes to address 2*kk+2, so words 0..611 go to addresses 2..1224, the 612 values
        ' the backup reads. The file must hold at least 612 non-empty values, otherwise words(kk)
        ' throws.
        For kk = 0 To 611 Step 1
Restore_backup: VProgressBar1a.Value = kk
            VProgressBar1a.Update()

            rr = words(kk)
            x = 2 * kk
            x += 2

            ' Each value is sent as the raw text found between two commas, without being parsed
            ' into a number.
            write("#2" & vbCr & x & vbCr & rr & vbCr)

            ' Assigning rather than appending replaces the whole log on each pass, so only this
            ' line, and at the end the success line, remain visible.
            RTB1.Text = "Sending backup file to doser memory..." & vbCr
        Next kk

        RTB1.Text = "Doser configuration successfully restored!"

        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)

    End Sub

    Private Sub Label106_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub CheckBox18_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Writes the two track bar positions to 936 and 938, the mode number to 968, and the check box
    ''' as 1 or 0 to 934. Button70_Click reads the same four addresses back.
    ''' </summary>
    Private Sub Button71_Click(sender As System.Object, e As System.EventArgs)

        write("#2" & vbCr & 936 & vbCr & TrackBar1.Value & vbCr)

        write("#2" & vbCr & 938 & vbCr & TrackBar2.Value & vbCr)

        write("#2" & vbCr & 968 & vbCr & NumericUpDown22.Value & vbCr)

        If VCheckBox2.Checked = True Then
            write("#2" & vbCr & 934 & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & 934 & vbCr & 0 & vbCr)

        End If

    End Sub

    ''' <summary>
    ''' Reads addresses 936, 938, 968 and 934 back into the controls that Button71_Click writes
    ''' from. Each reply goes through Val into a Byte, so a reply outside 0 to 255 throws
    ''' OverflowException. A value outside a track bar's range throws when assigned to Value.
    ''' </summary>
    Private Sub Button70_Click(sender As System.Object, e As System.EventArgs)
        Dim b8 As Byte
        Dim b9 As Byte
        Dim modeValue As Byte
        Dim checkedFlag As Byte

        write("#1" & vbCr & "936" & vbCr)
        b8 = Val(rx)

        TrackBar1.Value = b8
        TrackBar1.Update()

        ' Label97 names bands of 20: 1–19 negligible, 20–39 weak, 40–59 moderate, 60–79 strong,
        ' 80–99 overcast. For example, 45 gives moderate. A value of 0, or 100 and above, matches
        ' no band and leaves the label text unchanged.
        If TrackBar1.Value > 0 And TrackBar1.Value < 20 Then Label97.Text = "negligible"
        If TrackBar1.Value >= 20 And TrackBar1.Value < 40 Then Label97.Text = "weak"
        If TrackBar1.Value >= 40 And TrackBar1.Value < 60 Then Label97.Text = "moderate"
        If TrackBar1.Value >= 60 And TrackBar1.Value < 80 Then Label97.Text = "strong"
        If TrackBar1.Value >= 80 And TrackBar1.Value < 100 Then Label97.Text = "overcast"

        write("#1" & vbCr & "938" & vbCr)
        b9 = Val(rx)
        TrackBar2.Value = b9
        TrackBar2.Update()
        Label98.Text = TrackBar2.Value

        write("#1" & vbCr & "968" & vbCr)
        modeValue = Val(rx)
        NumericUpDown22.Value = modeValue

        ' Setting SelectedIndex raises ComboBox5_SelectedIndexChanged, which sets NumericUpDown22
        ' to 0 or 1 and enables it only for index 2. For 0 and 1 that equals modeValue, so the value set
        ' just above survives. Any other value leaves the combo box as it was.
        If modeValue = 0 Then ComboBox5.SelectedIndex = 0
        If modeValue = 1 Then ComboBox5.SelectedIndex = 1
        If modeValue = 2 Then ComboBox5.SelectedIndex = 2

        write("#1" & vbCr & "934" & vbCr)
        ' Only 1 and 0 change the check box; any other reply leaves it as it was.
        checkedFlag = Val(rx)
        If checkedFlag = 1 Then VCheckBox2.Checked = True : VCheckBox2.Update()
        If checkedFlag = 0 Then VCheckBox2.Checked = False : VCheckBox2.Update()

    End Sub

    ''' <summary>
    ''' Writes the mode number to 968, a value derived from TrackBar1 to 1022, and 1 to 1024. fa_max
    ''' is TrackBar1.Value / 1.3 rounded to Int32, with .5 rounding to even, and fa is 100 minus
    ''' that. So 65 gives 50 and fa 50, 100 gives 76.92, rounded to 77, and fa 23, and 0 gives fa
    ''' 100.
    ''' </summary>
    Private Sub Button72_Click(sender As System.Object, e As System.EventArgs)
        Dim fa As Int32
        Dim fa_max As Int32

        write("#2" & vbCr & 968 & vbCr & NumericUpDown22.Value & vbCr)
        fa_max = TrackBar1.Value / 1.3
        fa = 100 - fa_max
        write("#2" & vbCr & 1022 & vbCr & fa & vbCr)
        write("#2" & vbCr & 1024 & vbCr & 1 & vbCr)
    End Sub

    ''' <summary>
    ''' Writes 100 to 1022 and 0 to 1024. The 1022 value is the same one Button72_Click sends when
    ''' TrackBar1 is at 0.
    ''' </summary>
    Private Sub Button81_Click(sender As System.Object, e As System.EventArgs)

        write("#2" & vbCr & 1022 & vbCr & 100 & vbCr)
        write("#2" & vbCr & 1024 & vbCr & 0 & vbCr)

    End Sub

    ''' <summary>
    ''' Indexes 0 and 1 set NumericUpDown22 to that number and disable it. Index 2 enables it for
    ''' free entry and keeps its current value. Index -1, meaning no selection, only disables it.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.SelectedIndex = 0 Then NumericUpDown22.Value = 0
        If ComboBox5.SelectedIndex = 1 Then NumericUpDown22.Value = 1
        If ComboBox5.SelectedIndex = 2 Then NumericUpDown22.Enabled = True Else NumericUpDown22.Enabled = False
    End Sub

    Private Sub VGroupBox2_Enter(sender As System.Object, e As System.EventArgs) Handles VGroupBox2.Enter, VGroupBox4.Enter, VGroupBox1.Enter, VGroupBox9.Enter, GroupBox21.Enter

    End Sub

    ''' <summary>
    ''' Uses the same format as Button59_Click but covers only addresses 2 to 1024 (512 values),
    ''' saves with the .bsf filter, and never writes address 1660. The progress bar keeps Maximum
    ''' 1224, so it stops at 1024 within that range.
    ''' </summary>
    Private Sub Button76_Click(sender As System.Object, e As System.EventArgs)

        Dim backupfile As StreamWriter
        Dim O_backup As SaveFileDialog
        Dim kk As Int32

        RTB1.Text = RTB1.Text & "Export settings in progress. Please wait.." & vbCr
        RTB1.Refresh()

        RichTextBox5.Clear()

        VProgressBar1a.Minimum = 2
        VProgressBar1a.Maximum = 1224
        GroupBox26.Text = "Export settings progress"

        For kk = 2 To 1024 Step 2

            VProgressBar1a.Value = kk
            VProgressBar1a.Refresh()

            write("#1" & vbCr & kk & vbCr)

            RichTextBox5.Text = RichTextBox5.Text & rx & ","

        Next kk

        RTB1.Text = RTB1.Text & "Export settings is finished.." & vbCr & "After file export application will shutdown - please start it again" & vbCr & " Preparing for file export.." & vbCr

        RTB1.Refresh()

        O_backup = New SaveFileDialog
        O_backup.Filter = "Basic Settings File [*.bsf*]|*.bsf|All Files [*.*]|*.*"
        O_backup.CheckPathExists = True
        O_backup.Title = "Save settings file "

        O_backup.ShowDialog(Me)

        Try

            backupfile = File.CreateText(O_backup.FileName)
            backupfile.Write(RichTextBox5.Rtf)
            backupfile.Flush()
            backupfile.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' As in the backup, the form closes whether or not the file was written.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Loads a file written by Button76_Click and writes its first 512 values to addresses 2 to
    ''' 1024. Unlike Button78_Click, it sets nothing at 1660, and a failed load only shows the
    ''' message and returns.
    ''' </summary>
    Private Sub Button77_Click(sender As System.Object, e As System.EventArgs)
        Dim kk As Long
        Dim configfile As StreamReader
        Dim O_backupr As New OpenFileDialog
        Dim rr As String
        Dim tr As String

        RichTextBox5.Clear()
        O_backupr.Filter = "Basic Settings File [*.bsf*]|*.bsf|All Files [*.*]|*.*"
        O_backupr.CheckFileExists = True
        O_backupr.Title = "Open .bsf file"

        O_backupr.ShowDialog(Me)
        Try
            ' As in Button78_Click, a cancelled dialog makes OpenFile throw and content that is
            ' not RTF makes the Rtf assignment throw; both end in the Catch.
            O_backupr.OpenFile().Close()
            configfile = File.OpenText(O_backupr.FileName)
            Using configfile
                RichTextBox5.Rtf = configfile.ReadToEnd()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        RichTextBox5.Update()

        tr = RichTextBox5.Text

        Dim textToProcess As String = RichTextBox5.Text
        Dim words() As String
        words = Split(textToProcess, ",")

        Dim newStringArrayIndex As Integer = -1

        Dim arrayIndex As Integer

        For arrayIndex = 0 To words.Length - 1
            If (words(arrayIndex) <> "") Then
                newStringArrayIndex += 1
                words(newStringArrayIndex) = words(arrayIndex)
            End If
        Next arrayIndex

        ' Uses the same in-place packing as the restore: the trailing comma and commas with
        ' nothing between them add no values.
        ReDim Preserve words(newStringArrayIndex)
        Dim x As Integer
        x = 0

        VProgressBar1a.Maximum = 511
        VProgressBar1a.Minimum = 0
        ' Word kk goes to address 2*kk+2, so words 0..511 go to addresses 2..1024, the 512 values
        ' the export reads. At least 512 values must be present.
        For kk = 0 To 511 Step 1
            VProgressBar1a.Value = kk
            VProgressBar1a.Update()

            rr = words(kk)
            x = 2 * kk
            x += 2

            write("#2" & vbCr & x & vbCr & rr & vbCr)

            RTB1.Text = "Sending settings file to lamp memory..." & vbCr
        Next kk

        RTB1.Text = "Lamp settings successfully imported!"

    End Sub

    Private Sub VCheckBox8_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Sends 1 or 0 to 2210 on every change, including changes made from code, not only clicks.
    ''' </summary>
    Private Sub CheckBox32_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox32.CheckedChanged

        If CheckBox32.Checked = True Then
            write("#2" & vbCr & 2210 & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & 2210 & vbCr & 0 & vbCr)
        End If
    End Sub

    ''' <summary>
    ''' Each of check boxes 27 to 30 only enables or disables its own date picker, 16 to 19 in
    ''' reverse order; nothing is written to an address.
    ''' </summary>
    Private Sub CheckBox30_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox30.CheckedChanged

        If CheckBox30.Checked = True Then
            DateTimePicker19.Enabled = True
        Else
            DateTimePicker19.Enabled = False
        End If

    End Sub

    Private Sub CheckBox29_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox29.CheckedChanged

        If CheckBox29.Checked = True Then
            DateTimePicker18.Enabled = True
        Else
            DateTimePicker18.Enabled = False
        End If

    End Sub

    Private Sub CheckBox28_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox28.CheckedChanged

        If CheckBox28.Checked = True Then
            DateTimePicker17.Enabled = True
        Else
            DateTimePicker17.Enabled = False
        End If
    End Sub

    Private Sub CheckBox27_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox27.CheckedChanged

        If CheckBox27.Checked = True Then
            DateTimePicker16.Enabled = True
        Else
            DateTimePicker16.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reads four day numbers from addresses 2200 to 2206 into the date pickers. It then fills one
    ''' progress bar per date with elapsed days times a rate derived from addresses 1100 and 1102.
    ''' statustx runs before the four date reads and statusrx after them.
    ''' </summary>
    Private Sub Button51_Click_3(sender As System.Object, e As System.EventArgs) Handles Button51.Click

        Dim t1_v As String
        Dim t2_v As String
        Dim t3_v As String
        Dim t4_v As String
        Dim y As Integer
        Dim m As Integer
        Dim d As Integer
        Dim yy As Integer

        Dim date1_ As Date
        Dim date2_ As Date
        Dim date3_ As Date
        Dim date4_ As Date
        Dim date1a As Date
        Dim date2a As Date
        Dim date3a As Date
        Dim date4a As Date


        Dim days1 As TimeSpan
        Dim days2 As TimeSpan
        Dim days3 As TimeSpan
        Dim days4 As TimeSpan


        Dim elapsed_days1 As Long
        Dim elapsed_days2 As Long
        Dim elapsed_days3 As Long
        Dim elapsed_days4 As Long
        Dim x As Int32
        Dim x2 As Int32
        Dim x3 As Int32
        Dim x4 As Int32
        Dim dif As Int32
        Dim nc As Int32
        Dim timex As Date
        Dim timex2 As Date
        Dim timex3 As Date
        Dim timex4 As Date


        statustx()

        write("#1" & vbCr & 2200 & vbCr)
        t1_v = rx

        write("#1" & vbCr & 2202 & vbCr)
        t2_v = rx

        write("#1" & vbCr & 2204 & vbCr)
        t3_v = rx

        write("#1" & vbCr & 2206 & vbCr)
        t4_v = rx

        statusrx()

        ' A day number x becomes 1 January 2013 plus x - 1 days. So 1 gives 1 January 2013, 32
        ' gives 1 February 2013, and a non-numeric reply, which Val reads as 0, gives 31 December
        ' 2012.
        x = Val(t1_v)
        yy = 2013
        date1a = New Date(yy, 1, 1)
        date1_ = date1a.AddDays(x - 1)
        DateTimePicker19.Value = date1_

        x2 = Val(t2_v)
        y = 2013
        date2a = New Date(y, 1, 1)
        date2_ = date2a.AddDays(x2 - 1)
        DateTimePicker18.Value = date2_

        x3 = Val(t3_v)
        m = 2013
        date3a = New Date(m, 1, 1)
        date3_ = date3a.AddDays(x3 - 1)
        DateTimePicker17.Value = date3_

        x4 = Val(t4_v)
        d = 2013
        date4a = New Date(d, 1, 1)
        date4_ = date4a.AddDays(x4 - 1)
        DateTimePicker16.Value = date4_


        timex = DateTimePicker19.Value

        yy = 2013
        date1a = New Date(yy, 1, 1)
        ' DateDiff counts day boundaries from the stored date to now, so it is positive for past
        ' dates; a date of 1 January 2013 seen on 31 January 2013 gives 30. The date is read back
        ' from the picker, so the count uses the value the control actually holds.
        elapsed_days1 = DateDiff(DateInterval.Day, timex, Now)
        days1 = Today.Subtract(timex)

        timex2 = DateTimePicker18.Value
        y = 2013
        date2a = New Date(y, 1, 1)
        elapsed_days2 = DateDiff(DateInterval.Day, timex2, Now)
        days2 = Today.Subtract(timex2)

        timex3 = DateTimePicker17.Value
        m = 2013
        date3a = New Date(m, 1, 1)
        elapsed_days3 = DateDiff(DateInterval.Day, timex3, Now)
        days3 = Today.Subtract(timex3)

        timex4 = DateTimePicker16.Value
        d = 2013
        date4a = New Date(d, 1, 1)
        elapsed_days4 = DateDiff(DateInterval.Day, timex4, Now)
        days4 = Today.Subtract(timex4)


        write("#1" & vbCr & 1100 & vbCr)
        nc = Val(rx)
        write("#1" & vbCr & 1102 & vbCr)
        dif = Val(rx)

        Dim t_l_day1 As Integer
        Dim t_l_day2 As Integer
        Dim t_l_day3 As Integer
        Dim t_l_day4 As Integer
        Dim time_step


        ' Counts whole days from 31 December 2012 to the picker date, which returns the day number
        ' x for a date at midnight.
        t_l_day1 = (timex.Subtract(date1a.AddDays(-1))).Days
        t_l_day2 = (timex2.Subtract(date2a.AddDays(-1))).Days
        t_l_day3 = (timex3.Subtract(date3a.AddDays(-1))).Days
        t_l_day4 = (timex4.Subtract(date4a.AddDays(-1))).Days

        ' time_step has no declared type, so it holds the Int32 difference and then the Double
        ' quotient. For example, 1500 at 1102 and 300 at 1100 give 1200 / 60 = 20.
        time_step = dif - nc
        time_step = time_step / 60


        Dim t1_step As Integer
        Dim t2_step As Integer
        Dim t3_step As Integer
        Dim t4_step As Integer


        ' Each product is rounded into an Integer. With a rate of 20, 30 elapsed days gives 600,
        ' and 135 days reaches the 2700 maximum. A product beyond the Integer range throws
        ' OverflowException.
        t1_step = time_step * elapsed_days1
        t2_step = time_step * elapsed_days2
        t3_step = time_step * elapsed_days3
        t4_step = time_step * elapsed_days4

        ProgressBar5.Maximum = 2700
        ProgressBar5.Minimum = 0
        ' Both ends are clamped: a negative product from a future date, or from 1102 holding less
        ' than 1100, shows as 0, since Value rejects anything below Minimum.
        If t1_step > ProgressBar5.Maximum Then ProgressBar5.Value = 2700 Else ProgressBar5.Value = Math.Max(0, t1_step)

        ProgressBar2.Maximum = 2700
        ProgressBar2.Minimum = 0
        If t2_step > ProgressBar2.Maximum Then ProgressBar2.Value = 2700 Else ProgressBar2.Value = Math.Max(0, t2_step)

        ProgressBar3.Maximum = 2700
        ProgressBar3.Minimum = 0
        If t3_step > ProgressBar3.Maximum Then ProgressBar3.Value = 2700 Else ProgressBar3.Value = Math.Max(0, t3_step)

        ProgressBar4.Maximum = 2700
        ProgressBar4.Minimum = 0
        If t4_step > ProgressBar4.Maximum Then ProgressBar4.Value = 2700 Else ProgressBar4.Value = Math.Max(0, t4_step)

        ProgressBar5.Refresh()
        ProgressBar2.Refresh()
        ProgressBar3.Refresh()
        ProgressBar4.Refresh()


    End Sub

End Class
