' Computes wear bars from eight picker dates, rewrites rows of a list whose indices run to at
' least 39, and sends scaled setup values through the form's write routine. Button10 turns each
' date into a day count, sends the counts in "#2" messages, reads counters with "#1" messages, and
' fills eight progress bars. Button19 and Button21 shift list rows by one slot and rebuild a row
' from the date pickers and numeric fields, with lc held at 1 around the edit. Other handlers keep
' date pairs ordered and tie checkboxes to pickers. Option Compare Text makes string comparisons
' here ignore case.
Option Compare Text

Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Drawing.Printing

Imports VIBlend.WinForms.Controls
Imports VIBlend.Utilities
Imports VIBlend.WinForms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NumericUpDown4 and NumericUpDown6 supply the first two three-digit fields of each row built
    ''' by Button19 and Button21.
    ''' </summary>
    Private WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Private WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Each of the eight dates feeds two paths: its day count is sent to the device, and its age in
    ''' days, scaled by a rate taken from the first two counters read back, sets one progress bar.
    ''' </summary>
    Private Sub Button10_Click_2(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Dim x As Object

        Dim a0 As Date = DateTimePicker19.Value
        Dim a1 As Date
        Dim a2 As Date
        Dim a3 As Date
        Dim a4 As Date
        Dim a5 As Date
        Dim a6 As Date
        Dim a7 As Date

        Dim w0 As Integer
        Dim w1 As Integer
        Dim w2 As Integer
        Dim w3 As Integer
        Dim w4 As Integer
        Dim w5 As Integer
        Dim w6 As Integer
        Dim w7 As Integer

        ' The picker order is fixed by position: a4 to a7 come from pickers 20 to 23, which
        ' CheckBox33 to CheckBox36 enable, and they map to the addresses 2208 to 2214 and to bars
        ' 6 to 9.
        a1 = DateTimePicker18.Value
        a2 = DateTimePicker17.Value
        a3 = DateTimePicker16.Value
        a4 = DateTimePicker20.Value
        a5 = DateTimePicker21.Value
        a6 = DateTimePicker22.Value
        a7 = DateTimePicker23.Value

        Dim elapsedSpan As TimeSpan
        Dim dly As Long
        Dim elapsedSpan1 As TimeSpan
        Dim dly1 As Long
        Dim elapsedSpan2 As TimeSpan
        Dim dly2 As Long
        Dim elapsedSpan3 As TimeSpan
        Dim dly3 As Long
        Dim elapsedSpan4 As TimeSpan
        Dim dly4 As Long
        Dim elapsedSpan5 As TimeSpan
        Dim dly5 As Long
        Dim elapsedSpan6 As TimeSpan
        Dim dly6 As Long
        Dim elapsedSpan7 As TimeSpan
        Dim dly7 As Long

        ' Each dlyN is the whole number of days from its picker value to now. A future date gives
        ' a negative count, which the clamp below turns into an empty bar.
        Dim t As Date = Now
        '****************************************** 2017-02
        dly = DateDiff(DateInterval.Day, a0, t, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        elapsedSpan = Today.Subtract(a0)
        dly1 = DateDiff(DateInterval.Day, a1, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        elapsedSpan1 = Today.Subtract(a1)
        dly2 = DateDiff(DateInterval.Day, a2, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        elapsedSpan2 = Today.Subtract(a2)
        dly3 = DateDiff(DateInterval.Day, a3, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        elapsedSpan3 = Today.Subtract(a3)
        dly4 = DateDiff(DateInterval.Day, a4, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        elapsedSpan4 = Today.Subtract(a4)
        dly5 = DateDiff(DateInterval.Day, a5, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        elapsedSpan5 = Today.Subtract(a5)
        dly6 = DateDiff(DateInterval.Day, a6, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        elapsedSpan6 = Today.Subtract(a6)
        dly7 = DateDiff(DateInterval.Day, a7, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        elapsedSpan7 = Today.Subtract(a7)

        ' Each message is a set of fields ended by vbCr. rx is parsed right after each "#1"
        ' request, so the order depends on write having stored the reply in rx by the time it
        ' returns. Val gives 0 for a reply that does not start with a number.
        write("#1" & vbCr & 1100 & vbCr)
        w0 = Val(rx)
        write("#1" & vbCr & 1102 & vbCr)
        w1 = Val(rx)
        write("#1" & vbCr & 1104 & vbCr)
        w2 = Val(rx)
        write("#1" & vbCr & 1106 & vbCr)
        w3 = Val(rx)
        write("#1" & vbCr & 1108 & vbCr)
        w4 = Val(rx)
        write("#1" & vbCr & 1110 & vbCr)
        w5 = Val(rx)
        write("#1" & vbCr & 1112 & vbCr)
        w6 = Val(rx)
        write("#1" & vbCr & 1114 & vbCr)
        w7 = Val(rx)
        '****************************************** 2017-02

        Dim q0 As Integer
        Dim q1 As Integer
        Dim q2 As Integer
        Dim q3 As Integer
        Dim q4 As Integer
        Dim q5 As Integer
        Dim q6 As Integer
        Dim q7 As Integer

        ' The reference date is 2012-12-31, so 2013-01-01 counts as day 1. For example, a picker
        ' value of 2013-01-10 at 14:00 gives 10 days 14 hours, and .Days keeps 10.
        Dim tsp As TimeSpan = a0.Subtract(New Date(2013, 1, 1).AddDays(-1))
        q0 = tsp.Days
        Dim tsp1 As TimeSpan = a1.Subtract(New Date(2013, 1, 1).AddDays(-1))
        q1 = tsp1.Days
        Dim tsp2 As TimeSpan = a2.Subtract(New Date(2013, 1, 1).AddDays(-1))
        q2 = tsp2.Days
        Dim tsp3 As TimeSpan = a3.Subtract(New Date(2013, 1, 1).AddDays(-1))
        q3 = tsp3.Days
        Dim tsp4 As TimeSpan = a4.Subtract(New Date(2013, 1, 1).AddDays(-1))
        q4 = tsp4.Days
        Dim tsp5 As TimeSpan = a5.Subtract(New Date(2013, 1, 1).AddDays(-1))
        q5 = tsp5.Days
        Dim tsp6 As TimeSpan = a6.Subtract(New Date(2013, 1, 1).AddDays(-1))
        q6 = tsp6.Days
        Dim tsp7 As TimeSpan = a7.Subtract(New Date(2013, 1, 1).AddDays(-1))
        q7 = tsp7.Days

        ' The test is on Enabled, not Checked, so a count is sent whenever the checkbox can be
        ' used, even if it is not ticked.
        If CheckBox30.Enabled = True Then
            write("#2" & vbCr & "2200" & vbCr & q0 & vbCr)
        End If

        If CheckBox29.Enabled = True Then
            write("#2" & vbCr & "2202" & vbCr & q1 & vbCr)
        End If

        If CheckBox28.Enabled = True Then
            write("#2" & vbCr & "2204" & vbCr & q2 & vbCr)
        End If

        If CheckBox27.Enabled = True Then
            write("#2" & vbCr & "2206" & vbCr & q3 & vbCr)
        End If

        If CheckBox33.Enabled = True Then
            write("#2" & vbCr & "2208" & vbCr & q4 & vbCr)
        End If

        If CheckBox34.Enabled = True Then
            write("#2" & vbCr & "2210" & vbCr & q5 & vbCr)
        End If

        If CheckBox35.Enabled = True Then
            write("#2" & vbCr & "2212" & vbCr & q6 & vbCr)
        End If

        If CheckBox36.Enabled = True Then
            write("#2" & vbCr & "2214" & vbCr & q7 & vbCr)
        End If

        ' x is an Object, so the division by 60 stays fractional. For example, w0 = 100 and w1 =
        ' 190 give x = 1.5.
        x = w1 - w0
        x = x / 60

        Dim wear1 As Integer
        Dim wear2 As Integer
        Dim wear3 As Integer
        Dim wear4 As Integer
        Dim wear5 As Integer
        Dim wear6 As Integer
        Dim wear7 As Integer
        Dim wear8 As Integer

        ' Each product is a Double stored in an Integer, so it is rounded to the nearest whole
        ' number, with halves going to the even neighbour. For example, 1.5 * 3 = 4.5 becomes 4.
        wear1 = x * dly
        wear2 = x * dly1
        wear3 = x * dly2
        wear4 = x * dly3
        wear5 = x * dly4
        wear6 = x * dly5
        wear7 = x * dly6
        wear8 = x * dly7

        'ProgressBar................................
        ProgressBar5.Maximum = 2700
        ProgressBar5.Minimum = 0
        ' Every bar is clamped to 0..2700 before Value is set, because a ProgressBar throws on a
        ' value outside Minimum..Maximum.
        If wear1 > ProgressBar5.Maximum Then
            ProgressBar5.Value = 2700
        Else
            ProgressBar5.Value = Math.Max(0, wear1)
        End If
        ProgressBar2.Maximum = 2700
        ProgressBar2.Minimum = 0
        If (wear2) > ProgressBar2.Maximum Then
            ProgressBar2.Value = 2700
        Else
            ProgressBar2.Value = Math.Max(0, wear2)
        End If
        ProgressBar3.Maximum = 2700
        ProgressBar3.Minimum = 0
        If (wear3) > ProgressBar3.Maximum Then
            ProgressBar3.Value = 2700
        Else
            ProgressBar3.Value = Math.Max(0, wear3)
        End If
        ProgressBar4.Maximum = 2700
        ProgressBar4.Minimum = 0
        If (wear4) > ProgressBar4.Maximum Then
            ProgressBar4.Value = 2700
        Else
            ProgressBar4.Value = Math.Max(0, wear4)
        End If
        ProgressBar6.Maximum = 2700
        ProgressBar6.Minimum = 0
        If (wear5) > ProgressBar6.Maximum Then
            ProgressBar6.Value = 2700
        Else
            ProgressBar6.Value = Math.Max(0, wear5)
        End If
        ProgressBar7.Maximum = 2700
        ProgressBar7.Minimum = 0
        If (wear6) > ProgressBar7.Maximum Then
            ProgressBar7.Value = 2700
        Else
            ProgressBar7.Value = Math.Max(0, wear6)
        End If
        ProgressBar8.Maximum = 2700
        ProgressBar8.Minimum = 0
        If (wear7) > ProgressBar8.Maximum Then
            ProgressBar8.Value = 2700
        Else
            ProgressBar8.Value = Math.Max(0, wear7)
        End If
        ProgressBar9.Maximum = 2700
        ProgressBar9.Minimum = 0
        If (wear8) > ProgressBar9.Maximum Then
            ProgressBar9.Value = 2700
        Else
            ProgressBar9.Value = Math.Max(0, wear8)
        End If

        ProgressBar5.Refresh()
        ProgressBar2.Refresh()
        ProgressBar3.Refresh()
        ProgressBar4.Refresh()
        ProgressBar6.Refresh()
        ProgressBar7.Refresh()
        ProgressBar8.Refresh()


    End Sub
    Private Sub ComboBox7_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Runs only when a row is selected. It moves the rows below the selection down by one slot,
    ''' then replaces the selected row with a row built from the current controls. The list must
    ''' have an index 39, or the first assignment throws.
    ''' </summary>
    Private Sub Button19_Click_2(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        Dim xx As String
        Dim pos As Integer
        Dim iq As Integer
        lc = 1
        ' SelectedItem is an Object, so this compares values: an item whose text is empty also
        ' counts as no selection.
        If ListBox1.SelectedItem = Nothing Then
            MsgBox("Select item!")
        Else
            pos = ListBox1.SelectedIndex + 1
            Dim it1 As String = ListBox1.SelectedItem.ToString()

            '2018-02 -------------------------------------------------
            'zapis do RichTextBox (błąd, jeżeli pierwsza lampa ma opcje kolorystyczne)
            RTB1.Text = RTB1.Text & " pozycja:" & pos
            '--------------------------------------------------------------
            read_item()

            ' For example, with index 4 selected, pos is 5 and rows 5 to 38 move to 6 to 39, each
            ' renamed to its new index plus one. The old text at index 39 is dropped.
            For iq = 38 To pos Step -1

                Dim te As String = ListBox1.Items(iq)
                Dim te1 As String
                ' Mid from position 3 drops the two-digit row number and keeps up to 71 characters
                ' of the rest, so every row must start with exactly two digits.
                te1 = Mid(te, 3, 71)
                xx = Format(iq + 2, "00") + te1
                ListBox1.Items(iq + 1) = xx
            Next
            pos = ListBox1.SelectedIndex
            ' The row layout is: number, the two picker texts, then eight values padded with zeros
            ' to three digits (7 becomes 007), all separated by three spaces. Mid above depends on
            ' this layout.
            xx = Format(pos + 1, "00") + "   "
            xx = xx + DateTimePicker6.Text + "   " + DateTimePicker7.Text + "   "
            xx = xx + Format(NumericUpDown4.Value, "000") + "   "
            xx = xx + Format(NumericUpDown6.Value, "000") + "   "
            xx = xx + Format(NumericUpDown9.Value, "000") + "   "
            xx = xx + Format(NumericUpDown8.Value, "000") + "   "
            xx = xx + Format(NumericUpDown10.Value, "000") + "   "
            xx = xx + Format(NumericUpDown11.Value, "000") + "   "
            xx = xx + Format(NumericUpDown12.Value, "000") + "   "
            xx = xx + Format(NumericUpDown13.Value, "000")
            ListBox1.Items(pos) = xx
        End If

        ' read_item runs once while lc is 1, and again after lc is reset to 0 if a row is still
        ' selected.
        lc = 0
        If ListBox1.SelectedItem <> Nothing Then read_item()

    End Sub
    ''' <summary>
    ''' Runs only when a row is selected. It moves rows from two below the selection up by one slot,
    ''' then writes a row built from the controls into the last slot.
    ''' </summary>
    Private Sub Button21_Click_2(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        Dim xx As String
        Dim pos As Integer
        Dim iq As Integer
        Dim sc As Byte
        Dim xx1 As String
        Dim te2 As String

        lc = 1
        If ListBox1.SelectedItem = Nothing Then
            MsgBox("Select item!")
        Else
            pos = ListBox1.SelectedIndex + 1
            Dim it1 As String = ListBox1.SelectedItem.ToString()
            sc = 1
            '------------
            RTB1.Text = RTB1.Text & " pozycja:" & pos
            '-------------
            read_item()
            ' For example, with index 4 selected, rows 6 to 39 move to 5 to 38 and are renamed.
            ' Index 4 itself is left as it was.
            For iq = pos To 38
                Dim te As String = ListBox1.Items(iq + 1)
                Dim te1 As String
                te1 = Mid(te, 3, 71)
                xx = Format(iq + 1, "00") + te1
                ListBox1.Items(iq) = xx
                If sc = 1 Then
                    xx1 = xx
                    sc = 0
                End If
            Next
            ' When the loop ends, iq is 39, so the new row is labelled "40" and stored at index
            ' 39.
            xx = Format(iq + 1, "00") + "   "
            xx = xx + DateTimePicker6.Text + "   " + DateTimePicker7.Text + "   "
            xx = xx + Format(NumericUpDown4.Value, "000") + "   "
            xx = xx + Format(NumericUpDown6.Value, "000") + "   "
            xx = xx + Format(NumericUpDown9.Value, "000") + "   "
            xx = xx + Format(NumericUpDown8.Value, "000") + "   "
            xx = xx + Format(NumericUpDown10.Value, "000") + "   "
            xx = xx + Format(NumericUpDown11.Value, "000") + "   "
            xx = xx + Format(NumericUpDown12.Value, "000") + "   "
            xx = xx + Format(NumericUpDown13.Value, "000")
            ListBox1.Items(iq) = xx
        End If
        lc = 0
        If ListBox1.SelectedItem <> Nothing Then read_item()
    End Sub
    Private Sub Button22_Click_2(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        ' The reply in rx is appended to the log as it is, and the confirmation line follows it
        ' whatever the reply says.
        write("#87" + vbCr + "PS Diuna T5 lamp" + vbCr)
        RTB1.Text = RTB1.Text + rx + vbCr
        RTB1.Text = RTB1.Text + "Factory settings restored" + vbCr

        RTB1.Refresh()

    End Sub
    Private Sub CheckBox4_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub
    Private Sub ProgressBar9_Click(sender As Object, e As EventArgs) Handles ProgressBar9.Click

    End Sub
    Private Sub ProgressBar8_Click(sender As Object, e As EventArgs) Handles ProgressBar8.Click

    End Sub
    Private Sub ProgressBar7_Click(sender As Object, e As EventArgs) Handles ProgressBar7.Click

    End Sub
    Private Sub ProgressBar6_Click(sender As Object, e As EventArgs) Handles ProgressBar6.Click

    End Sub

    Private Sub ProgressBar4_Click(sender As Object, e As EventArgs) Handles ProgressBar4.Click

    End Sub

    Private Sub ProgressBar3_Click(sender As Object, e As EventArgs) Handles ProgressBar3.Click

    End Sub

    Private Sub ProgressBar2_Click(sender As Object, e As EventArgs) Handles ProgressBar2.Click

    End Sub

    Private Sub ProgressBar5_Click(sender As Object, e As EventArgs) Handles ProgressBar5.Click

    End Sub
    Private Sub GroupBox4_Enter_1(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub
    Private Sub DateTimePicker24_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker24.ValueChanged
        kanal5()

    End Sub
    Private Sub DateTimePicker25_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker25.ValueChanged
        ' Keeps picker 25 on or after picker 24. Setting Value here raises ValueChanged once more,
        ' and that second run finds the condition false.
        If DateTimePicker25.Value < DateTimePicker24.Value Then
            DateTimePicker25.Value = DateTimePicker24.Value
        End If

    End Sub
    Private Sub DateTimePicker26_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker26.ValueChanged
        ' A change to either picker 26 or picker 27 applies the same rule, so picker 27 is pushed
        ' forward to picker 26 whenever it would fall before it.
        If DateTimePicker27.Value < DateTimePicker26.Value Then
            DateTimePicker27.Value = DateTimePicker26.Value
        End If

    End Sub
    Private Sub DateTimePicker27_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker27.ValueChanged
        If DateTimePicker27.Value < DateTimePicker26.Value Then
            DateTimePicker27.Value = DateTimePicker26.Value
        End If

    End Sub
    Private Sub Button27_Click_3(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button31_Click_1(sender As Object, e As EventArgs)

    End Sub
    Private Sub VProgressBar1a_ValueChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub GroupBox26_Enter(sender As Object, e As EventArgs) Handles GroupBox26.Enter

    End Sub
    ''' <summary>
    ''' CheckBox33 to CheckBox36 switch pickers 20 to 23 on and off, which are the dates a4 to a7 in
    ''' Button10.
    ''' </summary>
    Private Sub CheckBox33_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox33.CheckedChanged
        If CheckBox33.Checked = True Then
            DateTimePicker20.Enabled = True
        Else
            DateTimePicker20.Enabled = False
        End If
    End Sub
    Private Sub CheckBox34_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox34.CheckedChanged
        If CheckBox34.Checked = True Then
            DateTimePicker21.Enabled = True
        Else
            DateTimePicker21.Enabled = False
        End If

    End Sub

    Private Sub CheckBox35_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox35.CheckedChanged
        If CheckBox35.Checked = True Then
            DateTimePicker22.Enabled = True
        Else
            DateTimePicker22.Enabled = False
        End If

    End Sub
    Private Sub CheckBox36_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox36.CheckedChanged
        If CheckBox36.Checked = True Then
            DateTimePicker23.Enabled = True
        Else
            DateTimePicker23.Enabled = False
        End If
    End Sub



    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' On Error covers the whole method, so a non-numeric entry, an overflow, or a failure
        ' inside write all lead to the same message box.
        On Error GoTo err
        Dim value As Integer
        ' The text is converted and multiplied by 10, then rounded into an Integer. For example,
        ' "12.34" becomes 123. Unlike Button4, there is no upper limit here.
        value = TextBox2.Text * 10

        ' The same value goes to addresses 522 and 532, and only after both is 652 set to 0.
        write("#2" & vbCr & "522" & vbCr & value & vbCr)
        write("#2" & vbCr & "532" & vbCr & value & vbCr)    'data najblizsza wschodu
        write("#2" & vbCr & "652" & vbCr & 0 & vbCr)        'zakres godzin najblizsza wschodowi = 0


        Exit Sub
err:
        MsgBox("Make sure you have entered the correct data!", MsgBoxStyle.Information, "Not proper data")

    End Sub


    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        On Error GoTo err
        Dim value As Integer
        Dim godziny As Integer
        Dim godziny1 As Integer
        Dim przesunięcie As Integer

        value = TextBox1.Text * 10
        ' For example, "7000" gives 70000, which is capped to 65000 before sending. TextBox1 then
        ' shows 65000.
        If value > 65000 Then
            value = 65000
            TextBox1.Text = 65000
            TextBox1.Refresh()
        End If

        ' The value goes to addresses 520 and 530 in turn, and 652 is set to 0 last, the same
        ' order Button17 uses for its pair.
        write("#2" & vbCr & "520" & vbCr & value & vbCr)
        write("#2" & vbCr & "530" & vbCr & value & vbCr)    'czas setup
        write("#2" & vbCr & "652" & vbCr & 0 & vbCr)        'zakres godzin setup


        Exit Sub
err:
        MsgBox("Make sure you have entered the correct data!", MsgBoxStyle.Information, "Not proper data")

    End Sub

    Private Sub GroupBox6_Enter(sender As Object, e As EventArgs) Handles GroupBox6.Enter

    End Sub
End Class
