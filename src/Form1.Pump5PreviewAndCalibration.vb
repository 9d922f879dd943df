' Option Compare Text makes every string comparison here, such as the "Off", "Manual turn on" and
' "0.0" checks, ignore case. The code builds a daily dosing schedule for one doser channel and
' turns button, combo and slider actions into command strings passed to write. kanal5 splits the
' daily amount from NumericUpDown24 into equal doses, using the count picked in ComboBox12, and
' lists their times from DateTimePicker24 in Label79. Five pump toggles share pumpflag, so only
' one can be switched on from here while it is set. Calibration runs in order: Button37 starts
' Timer4, whose ticks advance czasek shown in Label208; Button38 stops it and turns that reading
' into a rate; Button42 then sends Label208 scaled by NumericUpDown30.
Option Compare Text

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' The ComboBox12 index sets the number of equal doses per day: 0→1, 1→2, 2→4, 3→6, 4→12, 5→24,
    ''' 6→5, 7→11. Each branch puts the per-dose amount in Label176 and builds Label79 from the
    ''' start time followed by later dose times. DateTimePicker5 serves as scratch for those times,
    ''' so it is left holding the last one computed. Any other index, including -1 for no selection,
    ''' changes neither label.
    ''' </summary>
    Private Sub kanal5()

        ' icz holds the amount in hundredths as an Integer, so both the product and the quotient
        ' are rounded to whole hundredths when assigned, with banker's rounding for the Double
        ' quotient.
        Dim icz As Integer
        Dim ile As String
        Select Case ComboBox12.SelectedIndex
            Case 0
                'ile
                icz = NumericUpDown24.Value * 100
                icz = icz / (1)
                ' ile is a String, so the Double result is formatted with the current culture's
                ' decimal separator; 250 / 100 shows as 2.5 in an English culture.
                ile = icz / 100
                Label176.Text = ile

                ' One dose a day, so only the start time and the full amount are shown.
                Label79.Text = DateTimePicker24.Value.ToShortTimeString & " / " & Label176.Text & "ml"
            Case 1
                'ile
                icz = NumericUpDown24.Value * 100
                icz = icz / (2)
                ile = icz / 100
                Label176.Text = ile

                Dim seconddose As String
                ' The second dose is 12 hours after the start. AddHours carries past midnight and
                ' only the time part is printed, so a 20:00 start lists the next morning's time.
                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(12)

                seconddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                Label79.Text = DateTimePicker24.Value.ToShortTimeString & " / " & Label176.Text & "ml" & vbCr & seconddose
            Case 2
                'ile
                icz = NumericUpDown24.Value * 100
                icz = icz / (4)
                ile = icz / 100
                Label176.Text = ile

                Dim firstdose As String
                Dim seconddose As String
                Dim thirddose As String

                ' Four doses at 6-hour spacing: the start, then start plus 6, 12 and 18 hours.
                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(6)
                firstdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(12)
                seconddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(18)
                thirddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                Label79.Text = DateTimePicker24.Value.ToShortTimeString & " / " & Label176.Text & "ml" & vbCr & firstdose & vbCr & seconddose & vbCr & thirddose
            Case 3
                'ile
                icz = NumericUpDown24.Value * 100
                icz = icz / (6)
                ile = icz / 100
                Label176.Text = ile

                Dim firstdose As String
                Dim seconddose As String
                Dim thirddose As String
                Dim fordose As String
                Dim fifthdose As String
                ' Six doses 4 hours apart, at offsets 4, 8, 12, 16 and 20 after the start.
                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(4)
                firstdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(8)
                seconddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(12)
                thirddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(16)
                fordose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(20)
                fifthdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                Label79.Text = DateTimePicker24.Value.ToShortTimeString & " / " & Label176.Text & "ml" & vbCr & firstdose & vbCr & seconddose & vbCr & thirddose & vbCr & _
                    fordose & vbCr & fifthdose
            Case 4
                'ile
                icz = NumericUpDown24.Value * 100
                icz = icz / (12)
                ile = icz / 100
                Label176.Text = ile

                Dim firstdose As String
                Dim seconddose As String
                Dim thirddose As String
                Dim fordose As String
                Dim fifthdose As String
                Dim sixdose As String
                Dim sevdose As String
                Dim evedose As String
                Dim ninedose As String
                Dim elevendose As String
                Dim twelevedose As String

                ' Twelve doses every 2 hours, at offsets 2 through 22 after the start.
                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(2)
                firstdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(4)
                seconddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(6)
                thirddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(8)
                fordose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"



                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(10)
                fifthdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"



                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(12)
                sixdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(14)
                sevdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(16)
                evedose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(18)
                ninedose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(20)
                elevendose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(22)
                twelevedose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                Label79.Text = DateTimePicker24.Value.ToShortTimeString & " / " & Label176.Text & "ml" & vbCr & firstdose & vbCr & seconddose & vbCr & thirddose & vbCr & _
                               fordose & vbCr & fifthdose & vbCr & sixdose & vbCr & sevdose & vbCr & evedose & vbCr & ninedose & vbCr & elevendose & vbCr & twelevedose

            Case 5
                'ile
                icz = NumericUpDown24.Value * 100
                ' Example: 12 ml gives 1200 / 24 = 50 hundredths, so each hourly dose shows 0.5;
                ' the label states the rule instead of listing 24 times.
                icz = icz / (24)
                ile = CStr(icz / 100)
                Label176.Text = ile

                Label79.Text = "First dose:" & vbCr & DateTimePicker24.Value.ToShortTimeString & vbCr & "+ every hour" & vbCr & Label176.Text & "ml"
            'z 24 godzin
            Case 6
                'ile
                icz = NumericUpDown24.Value * 100
                ' Five doses one hour apart, at the start and offsets 1 to 4, so the whole amount
                ' falls within four hours rather than being spread across the day.
                icz = icz / (5)
                ile = icz / 100
                Label176.Text = ile

                Dim firstdose As String
                Dim seconddose As String
                Dim thirddose As String
                Dim fordose As String

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(1)
                firstdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(2)
                seconddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(3)
                thirddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(4)
                fordose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"
                ' The trailing vbCr adds an empty last line, which cases 0 to 4 do not have.
                Label79.Text = DateTimePicker24.Value.ToShortTimeString & " / " & Label176.Text & "ml" & vbCr & firstdose & vbCr & seconddose & vbCr & thirddose & vbCr & fordose & vbCr
            Case 7

                'ile
                icz = NumericUpDown24.Value * 100
                ' Eleven doses one hour apart, at the start and offsets 1 to 10.
                icz = icz / (11)
                ile = icz / 100
                Label176.Text = ile

                Dim firstdose As String
                Dim seconddose As String
                Dim thirddose As String
                Dim fordose As String
                Dim fifthdose As String
                Dim sixdose As String
                Dim sevendose As String
                Dim eightdose As String
                Dim nindosedose As String
                Dim tendose As String


                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(1)
                firstdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(2)
                seconddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(3)
                thirddose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(4)
                fordose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(5)
                fifthdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(6)
                sixdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(7)
                sevendose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(8)
                eightdose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(9)
                nindosedose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"

                DateTimePicker5.Value = DateTimePicker24.Value.AddHours(10)
                tendose = DateTimePicker5.Value.ToShortTimeString & " / " & Label176.Text & "ml"


                Label79.Text = DateTimePicker24.Value.ToShortTimeString & " / " & Label176.Text & "ml" & vbCr & firstdose & vbCr & seconddose & vbCr & thirddose & vbCr & fordose & vbCr & _
                    fifthdose & vbCr & sixdose & vbCr & sevendose & vbCr & eightdose & vbCr & nindosedose & vbCr & tendose & vbCr
        End Select
        ' Update repaints the label immediately instead of waiting for the next paint cycle.
        Label79.Update()
    End Sub

    ''' <summary>
    ''' Despite its name, this is bound to NumericUpDown24's value change, so every change of the
    ''' daily amount rebuilds the schedule.
    ''' </summary>
    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles NumericUpDown24.ValueChanged
        kanal5()
    End Sub


    Private Sub VTrackBar1_ValueChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Label43's text holds this pump's state. Switching on is allowed only while pumpflag is 0.
    ''' Otherwise the handler only writes a message to RTB1 and leaves the label, the image and
    ''' pumpflag as they were, and nothing is written. Switching off always clears pumpflag.
    ''' </summary>
    Private Sub PictureBox29_Click(sender As Object, e As EventArgs) Handles PictureBox29.Click
        If Label43.Text = "Off" Then
            If pumpflag = 0 Then
                Label43.Text = "On"
                PictureBox29.Image = My.Resources.but_on
                ' The command is "#2", an address and a value, each followed by vbCr. Here it is
                ' address 100 with 1 to start and 0 to stop, and the numbers are joined as text.
                write("#2" & vbCr & "100" & vbCr & 1 & vbCr)
                pumpflag = 1
            Else
                RTB1.Text = "Other pump is working now!"
            End If

        Else
            Label43.Text = "Off"
            PictureBox29.Image = My.Resources.but_off
            write("#2" & vbCr & "100" & vbCr & 0 & vbCr)
            pumpflag = 0
        End If
        Label43.Update()
    End Sub
    ''' <summary>
    ''' Same toggle as PictureBox29, using Label40 and address 102. It shares pumpflag, so it is
    ''' refused while another toggle holds it at 1.
    ''' </summary>
    Private Sub PictureBox30_Click(sender As Object, e As EventArgs) Handles PictureBox30.Click
        If Label40.Text = "Off" Then
            If pumpflag = 0 Then
                Label40.Text = "On"
                PictureBox30.Image = My.Resources.but_on
                write("#2" & vbCr & "102" & vbCr & 1 & vbCr)
                pumpflag = 1
            Else
                RTB1.Text = "Other pump is working now!"
            End If

        Else
            Label40.Text = "Off"
            PictureBox30.Image = My.Resources.but_off
            write("#2" & vbCr & "102" & vbCr & 0 & vbCr)
            pumpflag = 0
        End If
        Label40.Update()
    End Sub
    ''' <summary>
    ''' Same toggle pattern with Label14 and address 104, gated by the shared pumpflag.
    ''' </summary>
    Private Sub PictureBox31_Click(sender As Object, e As EventArgs) Handles PictureBox31.Click
        If Label14.Text = "Off" Then
            If pumpflag = 0 Then
                Label14.Text = "On"
                PictureBox31.Image = My.Resources.but_on
                write("#2" & vbCr & "104" & vbCr & 1 & vbCr)
                pumpflag = 1
            Else
                RTB1.Text = "Other pump is working now!"
            End If

        Else
            Label14.Text = "Off"
            PictureBox31.Image = My.Resources.but_off
            write("#2" & vbCr & "104" & vbCr & 0 & vbCr)
            pumpflag = 0
        End If
        Label14.Update()

    End Sub
    ''' <summary>
    ''' Same toggle pattern with Label16 and address 106, gated by the shared pumpflag.
    ''' </summary>
    Private Sub PictureBox32_Click(sender As Object, e As EventArgs) Handles PictureBox32.Click
        If Label16.Text = "Off" Then
            If pumpflag = 0 Then
                Label16.Text = "On"
                PictureBox32.Image = My.Resources.but_on
                write("#2" & vbCr & "106" & vbCr & 1 & vbCr)
                pumpflag = 1
            Else
                RTB1.Text = "Other pump is working now!"
            End If

        Else
            Label16.Text = "Off"
            PictureBox32.Image = My.Resources.but_off
            write("#2" & vbCr & "106" & vbCr & 0 & vbCr)
            pumpflag = 0
        End If
        Label16.Update()

    End Sub
    ''' <summary>
    ''' Same toggle pattern with Label201 and address 108, gated by the shared pumpflag.
    ''' </summary>
    Private Sub PictureBox33_Click(sender As Object, e As EventArgs) Handles PictureBox33.Click
        If Label201.Text = "Off" Then
            If pumpflag = 0 Then
                Label201.Text = "On"
                PictureBox33.Image = My.Resources.but_on
                write("#2" & vbCr & "108" & vbCr & 1 & vbCr)
                pumpflag = 1
            Else
                RTB1.Text = "Other pump is working now!"
            End If

        Else
            Label201.Text = "Off"
            PictureBox33.Image = My.Resources.but_off
            write("#2" & vbCr & "108" & vbCr & 0 & vbCr)
            pumpflag = 0
        End If
        Label201.Update()
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs)
    End Sub


    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        ' state_timer4 is 0 on the first tick after a reset, so m_seconds is zeroed once.
        ' Button38_Click_1 sets state_timer4 back to 0.
        If Me.state_timer4 = 0 Then 'przy pierwszym uruchomieniu:
            Me.m_seconds = 0 'zeruj licznik sekund  
            Me.state_timer4 = 1
        End If

        ' 1) zwikszenie wartoci licznika sekund o 1:
        Me.m_seconds = Me.m_seconds + 1
        ' 2) wywietlanie aktualnej wartoci przeliczonej sekund:
        czasek = czasek + 0.1
        ' czasek grows by 0.1 per tick whatever the timer interval is. Button38_Click_1 and
        ' Button42_Click_1 both read this label's text as the measured time.
        Label208.Text = czasek
        Label208.Update()
    End Sub

    ''' <summary>
    ''' Sends address 1676 with the raw, zero-based ComboBox13 index, then the separate "#108"
    ''' command, and only then starts Timer4. Timing therefore begins after both writes return.
    ''' Label208 is not cleared here; it continues from czasek, which Button38_Click_1 resets.
    ''' </summary>
    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        RTB1.Text = "Calibration started - when finish enter dosed liquid amount and Save"
        write("#2" & vbCr & 1676 & vbCr & ComboBox13.SelectedIndex & vbCr)

        write("#108" & vbCr)
        Timer4.Start()


    End Sub

    ''' <summary>
    ''' Stops timing and turns the reading into a rate: 10 for index 0, or 50 for index 1, times 60,
    ''' divided by Label208's text converted to Double. Example: Label208 = 12.5 with index 0 gives
    ''' 600 / 12.5 = 48 in Label211. Any other index leaves Label211 unchanged.
    ''' </summary>
    Private Sub Button38_Click_1(sender As Object, e As EventArgs) Handles Button38.Click
        Dim b As String

        Timer4.Stop()

        If ComboBox14.SelectedIndex = 0 Then
            b = CStr(10 * 60 / Label208.Text)
            Label211.Text = b
            Label211.Update()
        End If

        If ComboBox14.SelectedIndex = 1 Then
            b = CStr(50 * 60 / Label208.Text)
            Label211.Text = b
            Label211.Update()
        End If
        ' The counters are reset after the rate is computed, so the next Timer4 run starts from
        ' zero. Label208 keeps showing the last reading until the next tick, and Button42_Click_1
        ' relies on that.
        Me.state_timer4 = 0
        Me.m_seconds = 0
        czasek = 0
    End Sub

    ''' <summary>
    ''' The two calibration buttons are enabled and disabled together, following CheckBox41.
    ''' </summary>
    Private Sub CheckBox41_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox41.CheckedChanged
        If CheckBox41.Checked Then
            Button37.Enabled = True
            Button38.Enabled = True
        Else
            Button37.Enabled = False
            Button38.Enabled = False
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub Button9_Click_2(sender As Object, e As EventArgs) Handles Button9.Click
        ' Sends "#87" followed by a fixed name string. RTB1 then gets whatever rx holds at that
        ' moment, followed by the confirmation text, which is appended regardless of what rx
        ' contains.
        write("#87" & vbCr & "Kore 5th doser  " & vbCr)
        RTB1.Text = RTB1.Text & rx & vbCr
        RTB1.Text = RTB1.Text & "Factory settings restored" & vbCr
        RTB1.Refresh()
    End Sub

    Private Sub Label40_Click_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button11_Click_1(sender As Object, e As EventArgs) Handles Button11.Click
        read_alarms()
    End Sub

    Private Sub Label34_Click(sender As Object, e As EventArgs) Handles Label34.Click

    End Sub

    Private Sub VTrackBar2_ValueChanged_1(sender As Object, e As EventArgs) Handles VTrackBar2.ValueChanged
        If (SerialPort1.IsOpen = True) Then
            ' Sends address 126 with the slider value on every change, but only while SerialPort1
            ' is open. The other handlers here call write without that check.
            write("#2" & vbCr & "126" & vbCr & VTrackBar2.Value & vbCr)
        End If

    End Sub

    Private Sub Button13_Click_1(sender As Object, e As EventArgs) Handles Button13.Click
        ' Button13's caption holds the mode. Turning on writes 1 to address 124 and enables the
        ' slider; turning off writes 0 and disables it. The caption then flips to name the
        ' opposite action.
        If Button13.Text = "Manual turn on" Then
            write("#2" & vbCr & "124" & vbCr & 1 & vbCr)
            VTrackBar2.Enabled = True
            Button13.Text = "Manual turn off"
            Button13.Update()
        Else
            write("#2" & vbCr & "124" & vbCr & 0 & vbCr)
            VTrackBar2.Enabled = False
            Button13.Text = "Manual turn on"
            Button13.Update()
        End If
    End Sub

    Private Sub Button32_Click_1(sender As Object, e As EventArgs) Handles Button32.Click
        ' Indices 0 to 5 map to 200, 300, 400, 600, 800 and 1000, written to address 134. Each
        ' case then writes 1 to address 132, always after the value. With no selection (-1),
        ' nothing is sent.
        Select Case ComboBox7.SelectedIndex
            Case 0
                write("#2" & vbCr & "134" & vbCr & 200 & vbCr)
                write("#2" & vbCr & "132" & vbCr & 1 & vbCr)
            Case 1
                write("#2" & vbCr & "134" & vbCr & 300 & vbCr)
                write("#2" & vbCr & "132" & vbCr & 1 & vbCr)
            Case 2
                write("#2" & vbCr & "134" & vbCr & 400 & vbCr)
                write("#2" & vbCr & "132" & vbCr & 1 & vbCr)
            Case 3
                write("#2" & vbCr & "134" & vbCr & 600 & vbCr)
                write("#2" & vbCr & "132" & vbCr & 1 & vbCr)
            Case 4
                write("#2" & vbCr & "134" & vbCr & 800 & vbCr)
                write("#2" & vbCr & "132" & vbCr & 1 & vbCr)
            Case 5
                write("#2" & vbCr & "134" & vbCr & 1000 & vbCr)
                write("#2" & vbCr & "132" & vbCr & 1 & vbCr)


        End Select

    End Sub

    Private Sub Button42_Click_1(sender As Object, e As EventArgs) Handles Button42.Click
        Dim d As String
        Dim c As String
        ' The guard blocks only the exact text "0.0". Any other text in Label208 goes on to the
        ' arithmetic.
        If Label208.Text = "0.0" Then
            RTB1.Text = "Calibrate firstly!"
            Exit Sub
        End If

        ' c and d are Strings, so each multiply converts to Double and back to text. Example:
        ' Label208 "12.5" gives c "1250", and with NumericUpDown30 = 3, c becomes "3750", which is
        ' sent to address 514.
        c = Label208.Text
        c = c * 100


        d = NumericUpDown30.Value
        c = c * d

        ' Address 512 gets the ComboBox13 index plus one (1 to 5), whereas Button37_Click sends
        ' the same index unshifted to 1676. With no selection, 512 is skipped but the three writes
        ' below still go out.
        Select Case ComboBox13.SelectedIndex
            Case 0
                write("#2" & vbCr & "512" & vbCr & 1 & vbCr)
            Case 1
                write("#2" & vbCr & "512" & vbCr & 2 & vbCr)
            Case 2
                write("#2" & vbCr & "512" & vbCr & 3 & vbCr)
            Case 3
                write("#2" & vbCr & "512" & vbCr & 4 & vbCr)
            Case 4
                write("#2" & vbCr & "512" & vbCr & 5 & vbCr)
        End Select
        ' The writes go in a fixed order: 620 gets the NumericUpDown30 value, 514 the scaled
        ' product, and 510 gets 1 last.
        write("#2" & vbCr & "620" & vbCr & NumericUpDown30.Value & vbCr)
        write("#2" & vbCr & "514" & vbCr & c & vbCr)
        write("#2" & vbCr & "510" & vbCr & 1 & vbCr)
    End Sub

    Private Sub ComboBox15_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox15.SelectedIndexChanged
        ' Indices 0, 1 and 2 send 100, 150 or 255 to address 110; any other index sends nothing.
        Select Case ComboBox15.SelectedIndex
            Case 0
                write("#2" & vbCr & "110" & vbCr & 100 & vbCr)
            Case 1
                write("#2" & vbCr & "110" & vbCr & 150 & vbCr)
            Case 2
                write("#2" & vbCr & "110" & vbCr & 255 & vbCr)

        End Select
    End Sub

    Private Sub ComboBox16_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox16.SelectedIndexChanged
        ' Same three levels as ComboBox15, sent to address 112.
        Select Case ComboBox16.SelectedIndex
            Case 0
                write("#2" & vbCr & "112" & vbCr & 100 & vbCr)
            Case 1
                write("#2" & vbCr & "112" & vbCr & 150 & vbCr)
            Case 2
                write("#2" & vbCr & "112" & vbCr & 255 & vbCr)

        End Select
    End Sub

    Private Sub ComboBox17_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox17.SelectedIndexChanged
        ' Same three levels, sent to address 114.
        Select Case ComboBox17.SelectedIndex
            Case 0
                write("#2" & vbCr & "114" & vbCr & 100 & vbCr)
            Case 1
                write("#2" & vbCr & "114" & vbCr & 150 & vbCr)
            Case 2
                write("#2" & vbCr & "114" & vbCr & 255 & vbCr)

        End Select
    End Sub
    Private Sub ComboBox18_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox18.SelectedIndexChanged
        ' Same three levels, sent to address 116.
        Select Case ComboBox18.SelectedIndex
            Case 0
                write("#2" & vbCr & "116" & vbCr & 100 & vbCr)
            Case 1
                write("#2" & vbCr & "116" & vbCr & 150 & vbCr)
            Case 2
                write("#2" & vbCr & "116" & vbCr & 255 & vbCr)

        End Select
    End Sub
    Private Sub ComboBox19_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox19.SelectedIndexChanged
        ' Same three levels, sent to address 118. This completes the run 110 to 118 in steps of 2,
        ' matching the step of the pump toggle addresses 100 to 108.
        Select Case ComboBox19.SelectedIndex
            Case 0
                write("#2" & vbCr & "118" & vbCr & 100 & vbCr)
            Case 1
                write("#2" & vbCr & "118" & vbCr & 150 & vbCr)
            Case 2
                write("#2" & vbCr & "118" & vbCr & 255 & vbCr)

        End Select
    End Sub


End Class
