' Form1 event handlers that move numbered settings between the form's controls and a stream of
' write commands whose parts are separated by vbCr. A "#1" command carries only an address and is
' followed by parsing rx with Val, while a "#2" command carries an address and a value taken from
' the form. Button66 fills a group of controls from addresses and Button67 sends the same controls
' back, each inside a bracket that writes 1 to address 1660 first and 0 at the end. Other handlers
' push single values when a control changes, and Button83 reads a scaled value before composing a
' multi-address write.
Option Compare Text
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads each address and mirrors it into a control; the flag addresses 70, 1824 and 92 tick
    ''' their box only when the parsed value equals 1, so any other value clears it.
    ''' </summary>
    Private Sub Button66_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        Dim temp As String
        Dim cycle_time As String
        Dim heat_t As String
        Dim cool_t As String
        Dim coolbleeddrop As Byte
        Dim rateint As Integer
        Dim AWCleveladj As String
        pause(5)

        ' Address 1660 is set to 1 before any read and back to 0 at the end, with pauses on both
        ' sides; Button67 uses the same bracket around its writes.
        write("#2" & vbCr & 1660 & vbCr & 1 & vbCr)
        pause(10)

        write("#1" & vbCr & 74 & vbCr)
        NumericUpDown31.Value = Val(rx)
        NumericUpDown31.Update()
        write("#1" & vbCr & 76 & vbCr)
        NumericUpDown32.Value = Val(rx)
        NumericUpDown32.Update()
        write("#1" & vbCr & 70 & vbCr)
        coolbleeddrop = Val(rx)

        If coolbleeddrop = 1 Then
            CheckBox51.Checked = True
        Else
            CheckBox51.Checked = False
        End If
        CheckBox51.Update()
        write("#1" & vbCr & 1824 & vbCr)
        coolbleeddrop = Val(rx)

        If coolbleeddrop = 1 Then
            CheckBox102.Checked = True
        Else
            CheckBox102.Checked = False
        End If
        CheckBox102.Update()
        write("#1" & vbCr & 92 & vbCr)
        coolbleeddrop = Val(rx)

        If coolbleeddrop = 1 Then
            CheckBox67.Checked = True
        Else
            CheckBox67.Checked = False
        End If
        CheckBox67.Update()
        ' Label240 holds Label229 times 1000, the same product Button67 writes to address 900, and
        ' the two rate labels below divide by it, so it must be set before them.
        Label240.Text = Label229.Text * 1000
        Label240.Update()
        ' The raw value is divided by 100, multiplied by 10, and 6000 is divided by the result:
        ' raw 500 gives 5, then 50, then 120.00 in Label236. Label237 is built the same way from
        ' address 148.
        write("#1" & vbCr & 146 & vbCr)
        AWCleveladj = Val(rx)
        AWCleveladj = AWCleveladj / 100

        heat_t = AWCleveladj * 10

        cycle_time = 6000 / heat_t

        Label236.Text = FormatNumber(cycle_time, 2)
        Label236.Update()

        write("#1" & vbCr & 148 & vbCr)
        AWCleveladj = Val(rx)
        AWCleveladj = AWCleveladj / 100
        cool_t = AWCleveladj * 10

        cycle_time = 6000 / cool_t

        Label237.Text = FormatNumber(cycle_time, 2)
        Label237.Update()

        write("#1" & vbCr & 76 & vbCr)
        temp = Val(rx)
        temp = temp / 168
        temp = temp * 1000
        Dim leveloutn As String
        ' Works on the text of labels set above, so the order of steps matters: with Label240 at
        ' 500 and Label236 at 120.00, 500 / 120 * 60 gives 250 in Label241. Label242 divides by
        ' Label237 instead.
        leveloutn = Label240.Text / Label236.Text
        leveloutn = leveloutn * 60

        Label241.Text = FormatNumber(leveloutn, 0)
        Dim levelinn As String
        levelinn = Label240.Text / Label237.Text
        levelinn = levelinn * 60

        Label242.Text = FormatNumber(levelinn, 0)
        ' Addresses 92 and 70 are read a second time and their boxes set again with the same rule
        ' as above.
        write("#1" & vbCr & 92 & vbCr)
        coolbleeddrop = Val(rx)

        If coolbleeddrop = 1 Then
            CheckBox67.Checked = True
        Else
            CheckBox67.Checked = False
        End If
        CheckBox67.Update()

        write("#1" & vbCr & 70 & vbCr)
        coolbleeddrop = Val(rx)

        If coolbleeddrop = 1 Then
            CheckBox51.Checked = True
        Else
            CheckBox51.Checked = False
        End If
        CheckBox51.Update()

        write("#1" & vbCr & 94 & vbCr)
        AWCleveladj = Val(rx)
        ' The spinner value N relates to the stored value by N = 60000 / raw / 2, so raw 400 gives
        ' 150 and then 75. Button67 writes the inverse, 60000 / (N * 2). A raw 0 (never set) has
        ' no rate, so the label and spinner keep what they show.
        If AWCleveladj <> 0 Then
            cycle_time = 60000 / AWCleveladj
            rateint = cycle_time
            Label327.Text = cycle_time
            Label327.Update()
            AWCleveladj = Label327.Text
            AWCleveladj = AWCleveladj / 2
            NumericUpDown50.Value = AWCleveladj
        End If

        ' Unlike Label327 above, the rate is first stored in an Integer, so Label221 shows a
        ' rounded value: raw 350 gives 171.43, stored as 171, and the spinner then gets 85.5.
        write("#1" & vbCr & 90 & vbCr)
        AWCleveladj = Val(rx)
        If AWCleveladj <> 0 Then
            cycle_time = 60000 / AWCleveladj
            rateint = cycle_time
            Label221.Text = rateint
            Label221.Update()

            AWCleveladj = Label221.Text
            AWCleveladj = AWCleveladj / 2
            NumericUpDown51.Value = AWCleveladj
        End If

        pause(5)

        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)

        pause(10)

    End Sub
    Private Sub Button68_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Writes the controls that Button66 fills back to the same addresses, inside the same 1660
    ''' bracket. The flags at 70 and 92 and a 24-entry table at addresses 450 to 496 depend on which
    ''' of CheckBox51 and CheckBox67 is ticked.
    ''' </summary>
    Private Sub Button67_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        Dim strg As String
        Dim num As Byte
        Dim addr As Integer
        Dim addr2 As Integer
        Dim strVal As String
        Dim coolbleeddrop As Byte
        Dim i As Integer
        Dim j As Byte

        pause(5)

        write("#2" & vbCr & 1660 & vbCr & 1 & vbCr)
        pause(10)

        write("#2" & vbCr & 74 & vbCr & NumericUpDown31.Value & vbCr)
        write("#2" & vbCr & 76 & vbCr & NumericUpDown32.Value & vbCr)

        If CheckBox102.Checked = True Then
            write("#2" & vbCr & 1824 & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & 1824 & vbCr & 0 & vbCr)

        End If
        ' If both boxes are ticked, both blocks run and the CheckBox67 block writes last, so
        ' address 70 ends at 0 and address 92 at 1.
        If CheckBox51.Checked = True Then
            write("#2" & vbCr & 70 & vbCr & 1 & vbCr)
            write("#2" & vbCr & 92 & vbCr & 0 & vbCr)
            addr = 450

            ' The table gets 24 entries, one before the loop and 23 inside it, at addresses 450,
            ' 452 and on to 496. Values start at 50 and rise by 60, reaching 1430 for the last
            ' entry, so from this start the wrap below 1440 is never reached.
            int_time = 50
            write("#2" & vbCr & addr & vbCr & int_time & vbCr)

            num = 1
            Do
                int_time = int_time + 60
                If int_time >= 1440 Then
                    int_time = int_time - 1440

                End If

                addr = addr + 2

                write("#2" & vbCr & addr & vbCr & int_time & vbCr)
                num = num + 1
            Loop Until num >= 24
            ' Once the CheckBox51 table is written, CheckBox39 and CheckBox40 are disabled and
            ' relabelled.
            CheckBox39.Enabled = False
            CheckBox39.Text = "AWC Out"
            CheckBox39.Update()

            CheckBox40.Enabled = False
            CheckBox40.Text = "AWC In"
            CheckBox40.Update()
        End If

        If CheckBox67.Checked = True Then

            write("#2" & vbCr & 70 & vbCr & 0 & vbCr)
            write("#2" & vbCr & 92 & vbCr & 1 & vbCr)
            addr2 = 450

            int_time = 50
            write("#2" & vbCr & addr2 & vbCr & int_time & vbCr)

            j = 1
            Do
                int_time = int_time + 60
                If int_time >= 1440 Then
                    int_time = int_time - 1440

                End If

                addr2 = addr2 + 2

                write("#2" & vbCr & addr2 & vbCr & int_time & vbCr)
                j = j + 1
            Loop Until j >= 24

            ' The spinner value is doubled and 60000 divided by it, the inverse of Button66's
            ' read; i is an Integer, so N 70 gives 140 and 428.57, written as 429. A zero spinner
            ' writes nothing, which avoids dividing by zero.
            strg = NumericUpDown50.Value
            If (strg > 0) Then
                strg = strg * 2

                i = 60000 / strg
                write("#2" & vbCr & 94 & vbCr & i & vbCr)

                Label327.Text = NumericUpDown50.Value * 2
            End If
            ' Address 90 is handled the same way from NumericUpDown51, with Label221 getting the
            ' spinner value times 2.
            strg = NumericUpDown51.Value
            If (strg > 0) Then
                strg = strg * 2
                i = 60000 / strg
                Label221.Text = NumericUpDown51.Value * 2
                write("#2" & vbCr & 90 & vbCr & i & vbCr)
            End If
        End If

        ' With neither box ticked, both flags are cleared and all 24 table addresses, 450 to 496,
        ' get 0.
        If CheckBox67.Checked = False And CheckBox51.Checked = False Then

            write("#2" & vbCr & 70 & vbCr & 0 & vbCr)
            write("#2" & vbCr & 92 & vbCr & 0 & vbCr)
            addr = 450

            int_time = 600
            write("#2" & vbCr & addr & vbCr & 0 & vbCr)

            num = 1
            Do
                int_time = int_time + 60
                If int_time >= 1440 Then
                    int_time = int_time - 1440

                End If

                addr = addr + 2

                write("#2" & vbCr & addr & vbCr & 0 & vbCr)
                num = num + 1
            Loop Until num >= 24

        End If


        ' When Customlan is 1, the Datasaved entry from the Info section of custom.ini in the
        ' application folder is appended to RTB1, with "no data" passed as the default.
        write("#2" & vbCr & 900 & vbCr & Label229.Text * 1000 & vbCr)
        If Customlan = 1 Then
            Dim inifil As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = inifil.GetString("Info", "Datasaved", "no data")
            RTB1.Text = RTB1.Text & vbCr & strData & vbCr
        Else

        End If

        pause(5)

        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)

        pause(10)
    End Sub

    Private Sub ComboBox30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox30.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Index 1 converts both spinners with C * 9 / 5 + 32 in Integer steps and puts the result in
    ''' Text: 25 gives 225, 45, then 77, and 27 gives 243, 48.6 rounded to 49, then 81. Any other
    ''' index, including -1 with no selection, resets them to 25 and 27.
    ''' </summary>
    Private Sub ComboBox31_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox31.SelectedIndexChanged
        If ComboBox31.SelectedIndex = 1 Then

            Dim calc As Integer
            calc = Convert.ToInt32(NumericUpDown26.Value * 9)
            calc = calc / 5
            calc = calc + 32
            NumericUpDown26.Text = calc
            NumericUpDown26.Update()

            Dim calc1 As Integer
            calc1 = Convert.ToInt32(NumericUpDown27.Value * 9)
            calc1 = calc1 / 5
            calc1 = calc1 + 32
            NumericUpDown27.Text = calc1
            NumericUpDown27.Update()


        Else
            NumericUpDown26.Value = 25
            NumericUpDown27.Value = 27
            NumericUpDown26.Update()
            NumericUpDown27.Update()

        End If
    End Sub

    ''' <summary>
    ''' Both branches end by calling Update on NumericUpDown26 and NumericUpDown27; the Text values
    ''' set by ComboBox31 are left as they are.
    ''' </summary>
    Private Sub NumericUpDown26_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown26.ValueChanged
        If ComboBox31.SelectedIndex = 1 Then

            Dim calc As Integer
            calc = Convert.ToInt32(NumericUpDown26.Value * 9)
            calc = calc / 5
            calc = calc + 32

            NumericUpDown26.Update()

            Dim calc1 As Integer
            calc1 = Convert.ToInt32(NumericUpDown27.Value * 9)
            calc1 = calc1 / 5
            calc1 = calc1 + 32


            NumericUpDown27.Update()
        Else
            NumericUpDown26.Update()
            NumericUpDown27.Update()


        End If
    End Sub

    Private Sub NumericUpDown27_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown27.ValueChanged
        If ComboBox31.SelectedIndex = 1 Then

            Dim calc As Integer
            calc = Convert.ToInt32(NumericUpDown26.Value * 9)
            calc = calc / 5
            calc = calc + 32

            NumericUpDown26.Update()

            Dim calc1 As Integer
            calc1 = Convert.ToInt32(NumericUpDown27.Value * 9)
            calc1 = calc1 / 5
            calc1 = calc1 + 32



            NumericUpDown27.Update()
        Else
            NumericUpDown26.Update()
            NumericUpDown27.Update()

        End If
    End Sub

    Private Sub CheckBox52_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox52.CheckedChanged

    End Sub

    ''' <summary>
    ''' Mirrors the box to address 578 as 1 or 0 on every change, including changes made in code.
    ''' </summary>
    Private Sub CheckBox53_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox53.CheckedChanged
        If CheckBox53.Checked = True Then
            write("#2" & vbCr & 578 & vbCr & 1 & vbCr)

        Else
            write("#2" & vbCr & 578 & vbCr & 0 & vbCr)

        End If
    End Sub

    Private Sub Label159_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label159.Click

    End Sub

    ''' <summary>
    ''' Sends the bar position to address 110 on each Scroll event, so dragging sends one write per
    ''' step; TrackBar4 does the same for address 112.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll

        write("#2" & vbCr & 110 & vbCr & TrackBar3.Value & vbCr)


    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll

        write("#2" & vbCr & 112 & vbCr & TrackBar4.Value & vbCr)

    End Sub

    ''' <summary>
    ''' Writes 1 to address 102 before writing 1 to address 100.
    ''' </summary>
    Private Sub Button77_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click

        write("#2" & vbCr & 102 & vbCr & 1 & vbCr)

        write("#2" & vbCr & 100 & vbCr & 1 & vbCr)
    End Sub

    ''' <summary>
    ''' Button82 reads these same two addresses back into the same spinners.
    ''' </summary>
    Private Sub Button81_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click

        write("#2" & vbCr & 1040 & vbCr & NumericUpDown37.Value & vbCr)
        write("#2" & vbCr & 1042 & vbCr & NumericUpDown36.Value & vbCr)
    End Sub

    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click

        write("#1" & vbCr & 1040 & vbCr)
        Dim regval As Long = Val(rx)
        ' Setting Value throws ArgumentOutOfRangeException if the parsed number lies outside the
        ' spinner's Minimum and Maximum.
        NumericUpDown37.Value = regval
        write("#1" & vbCr & 1042 & vbCr)

        regval = Val(rx)
        NumericUpDown36.Value = regval
    End Sub


    Private Sub FontDialog1_Apply(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        Dim amount As String
        Dim multvalue As String
        ' Indexes 0 to 4 select addresses 140 to 148 in steps of 2. With no selection, nothing is
        ' requested or written.
        Select Case ComboBox38.SelectedIndex

            Case 0
                write("#1" & vbCr & 140 & vbCr)
            Case 1
                write("#1" & vbCr & 142 & vbCr)
            Case 2
                write("#1" & vbCr & 144 & vbCr)
            Case 3
                write("#1" & vbCr & 146 & vbCr)
            Case 4
                write("#1" & vbCr & 148 & vbCr)
            Case Else
                Exit Sub

        End Select
        ' The reading is divided by 100 for display: raw 250 shows as 2.5.
        Dim calValue As String
        calValue = Val(rx)
        calValue = calValue / 100.0
        Label208.Text = calValue


        Label208.Update()

        ' A zero reading shows as "0", so no request is composed. With Customlan at 1 the ini
        ' message is appended to RTB1; otherwise RTB1 is replaced by the English text.
        If Label208.Text = "0.0" Or Label208.Text = "0" Then
            If Customlan = 1 Then
                Dim inifil As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                strData = inifil.GetString("Info", "Calibratefirstly", "no data")
                RTB1.Text = RTB1.Text & vbCr & strData & vbCr
            Else
                RTB1.Text = "Calibrate firstly!"
            End If


        Else

            ' The label is multiplied back by 100 to recover the raw reading and then by the
            ' NumericUpDown38 amount: 2.5 becomes 250, and an amount of 4 gives 1000.
            multvalue = Label208.Text

            multvalue = multvalue * 100
            amount = NumericUpDown38.Value


            multvalue = multvalue * amount
            ' Address 512 receives the selected index plus one, so 1 to 5.
            Select Case ComboBox38.SelectedIndex

                Case 0
                    write("#2" & vbCr & 512 & vbCr & 1 & vbCr)
                Case 1
                    write("#2" & vbCr & 512 & vbCr & 2 & vbCr)
                Case 2
                    write("#2" & vbCr & 512 & vbCr & 3 & vbCr)
                Case 3
                    write("#2" & vbCr & 512 & vbCr & 4 & vbCr)
                Case 4
                    write("#2" & vbCr & 512 & vbCr & 5 & vbCr)


            End Select

            write("#2" & vbCr & 620 & vbCr & NumericUpDown38.Value & vbCr)

            write("#2" & vbCr & 514 & vbCr & multvalue & vbCr)
            ' Address 510 gets 1 only after 512, 620 and 514 are written, so the parameters are in
            ' place before it.
            write("#2" & vbCr & 510 & vbCr & 1 & vbCr)

        End If
        Dim ua As Integer
        Dim ub As Integer
    End Sub

End Class
