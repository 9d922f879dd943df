' Event handlers for Form1 that exchange numbered settings with a device through write and rx.
' Reads send "#1" with an address and take the value from rx. Writes send "#2" with an address and
' a value, and other commands use "#3" and "#92". The read handler scales the replies, maps them
' to list indexes and turns time codes into text through convert_int_time and str_time. The save
' handler does the reverse through convert_time_int and int_time. Option Compare Text makes string
' comparisons in this file ignore case.
Option Compare Text

Partial Public Class Form1

    ''' <summary>
    ''' Sends NumericUpDown28 to address 540 and the CheckBox48 state as 1 or 0 to address 542. It
    ''' has no Handles clause, so no event in this file calls it.
    ''' </summary>
    Private Sub Button41_Click_1(sender As System.Object, e As System.EventArgs)
        write("#2" & vbCr & 540 & vbCr & NumericUpDown28.Value & vbCr)

        If CheckBox48.Checked = True Then

            write("#2" & vbCr & 542 & vbCr & 1 & vbCr)
        Else

            write("#2" & vbCr & 542 & vbCr & 0 & vbCr)
        End If


    End Sub

    Private Sub Button11_Click_2(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Loads the dose settings from the device into the form. Each step sends a "#1" read for one
    ''' address and then takes Val(rx) as the value for that address. The order of write and the rx
    ''' read must stay paired.
    ''' </summary>
    Private Sub Button35_Click_1(sender As System.Object, e As System.EventArgs) Handles Button35.Click

        Dim reading As Integer
        Dim get_val As String

        ' With no open port nothing is sent, and the Else branch only puts a connect prompt in
        ' RTB1.
        If SerialPort1.IsOpen Then

            ' Empties both serial buffers and waits before the first request. This stops leftover
            ' bytes from an earlier exchange from being read as the reply to address 200.
            SerialPort1.DiscardOutBuffer()
            SerialPort1.DiscardInBuffer()


            pause(200)

            ' These controls are enabled so they can show and edit the loaded values. None of this
            ' block disables them again.
            NumericUpDown2.Enabled = True
            NumericUpDown3.Enabled = True
            NumericUpDown7.Enabled = True
            NumericUpDown23.Enabled = True
            NumericUpDown24.Enabled = True

            ComboBox8.Enabled = True
            ComboBox9.Enabled = True
            ComboBox10.Enabled = True
            ComboBox11.Enabled = True
            ComboBox12.Enabled = True

            DateTimePicker8.Enabled = True
            DateTimePicker9.Enabled = True
            DateTimePicker12.Enabled = True
            DateTimePicker13.Enabled = True
            DateTimePicker24.Enabled = True


            write("#1" & vbCr & 200 & vbCr)

            reading = Val(rx)

            convert_int_time(reading)

            write("#1" & vbCr & 150 & vbCr)
            ' get_val is a String, so the Double from Val is stored as text, and the division
            ' below converts it back to a number. For example, a reply of 25 becomes 2.5 for
            ' address 150.
            get_val = Val(rx)

            get_val = get_val / 10

            ' A zero reading is shown as 0.1 instead of 0. This compare is numeric because get_val
            ' is compared with an Integer.
            If get_val = 0 Then
                get_val = 0.1
            End If
            ' A reply outside the control's Minimum to Maximum range is shown at the nearer limit,
            ' since setting Value outside it throws and would stop every read after it.
            NumericUpDown2.Value = Math.Min(Math.Max(CDec(get_val), NumericUpDown2.Minimum), NumericUpDown2.Maximum)

            NumericUpDown2.Update()

            write("#1" & vbCr & 152 & vbCr)
            get_val = Val(rx)

            ' Addresses 152 to 158 use hundredths, not the tenths used at 150. A reply of 150
            ' shows as 1.5, and a zero reply shows as 0.01.
            get_val = get_val / 100
            If get_val = 0 Then
                get_val = 0.01
            End If
            NumericUpDown3.Value = Math.Min(Math.Max(CDec(get_val), NumericUpDown3.Minimum), NumericUpDown3.Maximum)

            NumericUpDown3.Update()

            write("#1" & vbCr & 154 & vbCr)
            get_val = Val(rx)

            get_val = get_val / 100
            If get_val = 0 Then
                get_val = 0.01
            End If
            NumericUpDown7.Value = Math.Min(Math.Max(CDec(get_val), NumericUpDown7.Minimum), NumericUpDown7.Maximum)

            NumericUpDown7.Update()

            write("#1" & vbCr & 156 & vbCr)
            get_val = Val(rx)


            get_val = get_val / 100
            If get_val = 0 Then
                get_val = 0.01
            End If
            NumericUpDown23.Value = Math.Min(Math.Max(CDec(get_val), NumericUpDown23.Minimum), NumericUpDown23.Maximum)

            NumericUpDown23.Update()

            write("#1" & vbCr & 158 & vbCr)
            get_val = Val(rx)

            get_val = get_val / 100
            If get_val = 0 Then
                get_val = 0.01
            End If
            NumericUpDown24.Value = Math.Min(Math.Max(CDec(get_val), NumericUpDown24.Minimum), NumericUpDown24.Maximum)

            NumericUpDown24.Update()

            write("#1" & vbCr & 160 & vbCr)
            reading = Val(rx)

            ' Turns the device's code for address 160 into a list position: 1, 2, 4, 6, 12 and 24
            ' go to indexes 0 to 5, 5 goes to 6, 144 to 7 and 11 to 8. For example, a reply of 12
            ' selects index 4. A code not listed leaves the current selection unchanged.
            Select Case reading

                Case 1
                    ComboBox8.SelectedIndex = 0

                Case 2
                    ComboBox8.SelectedIndex = 1

                Case 4
                    ComboBox8.SelectedIndex = 2

                Case 6
                    ComboBox8.SelectedIndex = 3

                Case 12
                    ComboBox8.SelectedIndex = 4

                Case 24
                    ComboBox8.SelectedIndex = 5

                Case 5
                    ComboBox8.SelectedIndex = 6

                Case 144
                    ComboBox8.SelectedIndex = 7

                Case 11
                    ComboBox8.SelectedIndex = 8


            End Select
            ComboBox8.Update()

            write("#1" & vbCr & 162 & vbCr)
            reading = Val(rx)

            ' The list for addresses 162 to 168 has no 144 entry, so code 11 sits at index 7 here,
            ' one lower than in ComboBox8.
            Select Case reading

                Case 1
                    ComboBox9.SelectedIndex = 0

                Case 2
                    ComboBox9.SelectedIndex = 1

                Case 4
                    ComboBox9.SelectedIndex = 2

                Case 6
                    ComboBox9.SelectedIndex = 3

                Case 12
                    ComboBox9.SelectedIndex = 4

                Case 24
                    ComboBox9.SelectedIndex = 5

                Case 5
                    ComboBox9.SelectedIndex = 6

                Case 11
                    ComboBox9.SelectedIndex = 7

            End Select
            ComboBox9.Update()


            write("#1" & vbCr & 164 & vbCr)

            reading = Val(rx)

            Select Case reading

                Case 1
                    ComboBox10.SelectedIndex = 0

                Case 2
                    ComboBox10.SelectedIndex = 1

                Case 4
                    ComboBox10.SelectedIndex = 2

                Case 6
                    ComboBox10.SelectedIndex = 3

                Case 12
                    ComboBox10.SelectedIndex = 4

                Case 24
                    ComboBox10.SelectedIndex = 5

                Case 5
                    ComboBox10.SelectedIndex = 6

                Case 11
                    ComboBox10.SelectedIndex = 7

            End Select
            ComboBox10.Update()

            write("#1" & vbCr & 166 & vbCr)
            reading = Val(rx)

            Select Case reading

                Case 1
                    ComboBox11.SelectedIndex = 0

                Case 2
                    ComboBox11.SelectedIndex = 1

                Case 4
                    ComboBox11.SelectedIndex = 2

                Case 6
                    ComboBox11.SelectedIndex = 3

                Case 12
                    ComboBox11.SelectedIndex = 4

                Case 24
                    ComboBox11.SelectedIndex = 5

                Case 5
                    ComboBox11.SelectedIndex = 6

                Case 11
                    ComboBox11.SelectedIndex = 7

            End Select

            ComboBox11.Update()

            write("#1" & vbCr & 168 & vbCr)
            reading = Val(rx)

            Select Case reading

                Case 1
                    ComboBox12.SelectedIndex = 0

                Case 2
                    ComboBox12.SelectedIndex = 1

                Case 4
                    ComboBox12.SelectedIndex = 2

                Case 6
                    ComboBox12.SelectedIndex = 3

                Case 12
                    ComboBox12.SelectedIndex = 4

                Case 24
                    ComboBox12.SelectedIndex = 5

                Case 5
                    ComboBox12.SelectedIndex = 6

                Case 11
                    ComboBox12.SelectedIndex = 7

            End Select

            ComboBox12.Update()

            write("#1" & vbCr & 200 & vbCr)
            reading = Val(rx)

            ' convert_int_time writes its result into the shared str_time field. The picker must
            ' be set right after each call, before the next reading overwrites str_time.
            convert_int_time(reading)

            DateTimePicker8.Text = str_time
            DateTimePicker8.Update()

            ' Addresses 200, 250, 300, 350 and 400 each hold one time code, for pickers 8, 9, 12,
            ' 13 and 24 in that order.
            write("#1" & vbCr & 250 & vbCr)
            reading = Val(rx)
            convert_int_time(reading)
            DateTimePicker9.Text = str_time
            DateTimePicker9.Update()

            write("#1" & vbCr & 300 & vbCr)
            reading = Val(rx)
            convert_int_time(reading)
            DateTimePicker12.Text = str_time
            DateTimePicker12.Update()

            write("#1" & vbCr & 350 & vbCr)
            reading = Val(rx)
            convert_int_time(reading)
            DateTimePicker13.Text = str_time
            DateTimePicker13.Update()

            write("#1" & vbCr & 400 & vbCr)
            reading = Val(rx)
            convert_int_time(reading)
            DateTimePicker24.Text = str_time
            DateTimePicker24.Update()

            write("#1" & vbCr & 580 & vbCr)
            reading = Val(rx)

            ' The mapping is inverted: a reply of 1 selects index 0, and 0 or any other value
            ' selects index 1. Addresses 582 to 588 below follow the same rule for ComboBox34 to
            ' ComboBox37.
            Select Case reading

                Case 0
                    ComboBox33.SelectedIndex = 1

                Case 1
                    ComboBox33.SelectedIndex = 0

                Case Else

                    ComboBox33.SelectedIndex = 1
            End Select


            write("#1" & vbCr & 582 & vbCr)
            reading = Val(rx)

            Select Case reading

                Case 0
                    ComboBox34.SelectedIndex = 1

                Case 1
                    ComboBox34.SelectedIndex = 0

                Case Else

                    ComboBox34.SelectedIndex = 1
            End Select


            write("#1" & vbCr & 584 & vbCr)
            reading = Val(rx)

            Select Case reading

                Case 0
                    ComboBox35.SelectedIndex = 1

                Case 1
                    ComboBox35.SelectedIndex = 0

                Case Else

                    ComboBox35.SelectedIndex = 1
            End Select


            write("#1" & vbCr & 586 & vbCr)
            reading = Val(rx)

            Select Case reading

                Case 0
                    ComboBox36.SelectedIndex = 1

                Case 1
                    ComboBox36.SelectedIndex = 0

                Case Else

                    ComboBox36.SelectedIndex = 1
            End Select


            write("#1" & vbCr & 588 & vbCr)
            reading = Val(rx)

            Select Case reading

                Case 0
                    ComboBox37.SelectedIndex = 1

                Case 1
                    ComboBox37.SelectedIndex = 0

                Case Else

                    ComboBox37.SelectedIndex = 1
            End Select

            ' When Customlan is 1, the status text comes from the Info section of custom.ini next
            ' to the program, with "no data" passed as the default. That text replaces RTB1's
            ' contents, while the built-in English message is appended instead.
            If Customlan = 1 Then


                Dim dataone As New IniFile(My.Application.Info.DirectoryPath + "\custom.ini")
                strData = dataone.GetString("Info", "Dataloaded", "no data")
                RTB1.Text = strData & vbCr

            Else

                RTB1.Text = RTB1.Text & vbCr & "Data loaded... Doser ready to use..."

            End If


        Else
            If Customlan = 1 Then


                Dim dataone As New IniFile(My.Application.Info.DirectoryPath + "\custom.ini")
                strData = dataone.GetString("Info", "Connectfirst", "no data")
                RTB1.Text = strData & vbCr

            Else

                If Customlan = 1 Then

                    Dim dataone As New IniFile(My.Application.Info.DirectoryPath + "\custom.ini")
                    strData = dataone.GetString("Info", "Connectfirst", "no data")
                    RTB1.Text = RTB1.Text & vbCr & strData & vbCr
                Else
                    RTB1.Text = "Connect first!"
                End If
            End If
        End If

    End Sub

    Private Sub ComboBox7_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Saves the ATO and temperature settings to the device. Every write in this method sits
    ''' between address 1660 set to 1 at the start and set to 0 at the end. New writes belong inside
    ''' that pair.
    ''' </summary>
    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click

        Dim ua As Integer

        write("#2" & vbCr & 1660 & vbCr & 1 & vbCr)


        write("#2" & vbCr & 128 & vbCr & NumericUpDown25.Value & vbCr)

        ' Check boxes are sent as 1 when checked and 0 otherwise, here for address 500 and below
        ' for 544, 138, 136 and 576.
        If CheckBox1.Checked = True Then

            write("#2" & vbCr & 500 & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & 500 & vbCr & 0 & vbCr)
        End If

        If CheckBox49.Checked = True Then

            write("#2" & vbCr & 544 & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & 544 & vbCr & 0 & vbCr)
        End If

        ' The selected index, 0 to 7, is sent unchanged to address 570, so index 3 sends 3. With
        ' no selection (-1) or an index above 7, nothing is written to 570.
        Select Case ComboBox32.SelectedIndex

            Case 0
                write("#2" & vbCr & 570 & vbCr & 0 & vbCr)
            Case 1
                write("#2" & vbCr & 570 & vbCr & 1 & vbCr)
            Case 2
                write("#2" & vbCr & 570 & vbCr & 2 & vbCr)
            Case 3
                write("#2" & vbCr & 570 & vbCr & 3 & vbCr)
            Case 4
                write("#2" & vbCr & 570 & vbCr & 4 & vbCr)
            Case 5
                write("#2" & vbCr & 570 & vbCr & 5 & vbCr)
            Case 6
                write("#2" & vbCr & 570 & vbCr & 6 & vbCr)
            Case 7
                write("#2" & vbCr & 570 & vbCr & 7 & vbCr)
        End Select

        ' The control's Text is sent, not its Value. The device receives the number exactly as it
        ' is shown in the box.
        write("#2" & vbCr & 898 & vbCr & NumericUpDown40.Text & vbCr)

        If CheckBox44.Checked = True Then
            write("#2" & vbCr & 138 & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & 138 & vbCr & 0 & vbCr)
        End If

        ' convert_time_int leaves its result in the shared int_time field. Each call must come
        ' just before the write that uses it, or the previous picker's time would be sent.
        convert_time_int(DateTimePicker11.Text)
        write("#2" & vbCr & 572 & vbCr & int_time & vbCr)


        convert_time_int(DateTimePicker29.Text)
        write("#2" & vbCr & 574 & vbCr & int_time & vbCr)

        convert_time_int(DateTimePicker35.Text)
        write("#2" & vbCr & 1700 & vbCr & int_time & vbCr)

        convert_time_int(DateTimePicker34.Text)
        write("#2" & vbCr & 1702 & vbCr & int_time & vbCr)

        ' The saved message is shown before the 136, 576 and closing 1660 writes are sent.
        If Customlan = 1 Then


            Dim dataone As New IniFile(My.Application.Info.DirectoryPath + "\custom.ini")
            strData = dataone.GetString("Info", "Datasaved", "no data")
            RTB1.Text = RTB1.Text & vbCr & strData & vbCr


        Else

            RTB1.Text = RTB1.Text & "ATO/Temp settings saved in doser memory..."

        End If

        If CheckBox42.Checked = True Then

            write("#2" & vbCr & 136 & vbCr & 1 & vbCr)
        Else


            write("#2" & vbCr & 136 & vbCr & 0 & vbCr)
        End If

        If CheckBox52.Checked = True Then

            write("#2" & vbCr & 576 & vbCr & 1 & vbCr)
        Else
            write("#2" & vbCr & 576 & vbCr & 0 & vbCr)
        End If

        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)

    End Sub

    ''' <summary>
    ''' Clicking the label resends only address 128 from NumericUpDown25, without the 1660 bracket
    ''' used by Button15.
    ''' </summary>
    Private Sub Label85_Click(sender As System.Object, e As System.EventArgs) Handles Label85.Click

        write("#2" & vbCr & 128 & vbCr & NumericUpDown25.Value & vbCr)
    End Sub

    Private Sub NumericUpDown25_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown25.ValueChanged

    End Sub

    Private Sub CheckBox42_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox42.CheckedChanged

    End Sub

    Private Sub CheckBox44_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox44.CheckedChanged

    End Sub

    ''' <summary>
    ''' Sends the clock command "#3" followed by year minus 2000, month, day, hour, minute and
    ''' second, each ending in vbCr. For example, year 2024 is sent as 24. statustx runs before the
    ''' send and statusrx after it.
    ''' </summary>
    Private Sub Button5_Click_1(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        statustx()

        write("#3" & vbCr & (yr - 2000) & vbCr & mh & vbCr & dy & vbCr & hr & vbCr & mt & vbCr & sd & vbCr)
        statusrx()
    End Sub

    Private Sub CheckBox45_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox45.CheckedChanged

    End Sub

    ''' <summary>
    ''' Sends the bare command "#92" with no address or value.
    ''' </summary>
    Private Sub Button12_Click_1(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        write("#92" & vbCr)
    End Sub

    ''' <summary>
    ''' Handles a name choice for doser #1. The index goes to address 80 only while CheckBox46 is
    ''' checked, so changes made in code with the box clear are not sent. The chosen text is copied
    ''' to four labels and the group title. Doser #2 to #5 use addresses 82, 84, 86 and 88 in the
    ''' same way. Only this handler also calls statustx.
    ''' </summary>
    Private Sub ComboBox20_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox20.SelectedIndexChanged
        Dim MyString As String

        statustx()

        If CheckBox46.Checked = True Then

            write("#2" & vbCr & 80 & vbCr & ComboBox20.SelectedIndex & vbCr)

        End If
        ' SelectedItem is converted to String here. The same text then labels every tab that shows
        ' this doser.
        MyString = ComboBox20.SelectedItem


        Label159.Text = MyString
        Label159.Update()
        Label247.Text = MyString
        Label247.Update()
        Label288.Text = MyString
        Label288.Update()
        Label311.Text = MyString
        Label311.Update()

        GroupBox11.Text = "#1" & " - " & MyString
        GroupBox11.Update()

        statusrx()


    End Sub

    Private Sub ComboBox21_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox21.SelectedIndexChanged
        Dim MyString As String

        If CheckBox46.Checked = True Then

            write("#2" & vbCr & 82 & vbCr & ComboBox21.SelectedIndex & vbCr)

        End If
        MyString = ComboBox21.SelectedItem

        Label160.Text = MyString
        Label160.Update()
        Label246.Text = MyString
        Label246.Update()
        Label291.Text = MyString
        Label291.Update()
        Label312.Text = MyString
        Label312.Update()

        GroupBox9.Text = "#2" & " - " & MyString
        GroupBox9.Update()

        statusrx()

    End Sub

    Private Sub ComboBox22_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox22.SelectedIndexChanged
        Dim MyString As String

        If CheckBox46.Checked = True Then

            write("#2" & vbCr & 84 & vbCr & ComboBox22.SelectedIndex & vbCr)

        End If


        MyString = ComboBox22.SelectedItem

        Label161.Text = MyString
        Label161.Update()
        Label245.Text = MyString
        Label245.Update()
        Label287.Text = MyString
        Label287.Update()
        Label313.Text = MyString
        Label313.Update()

        GroupBox5.Text = "#3" & " - " & MyString
        GroupBox5.Update()

        statusrx()

    End Sub

    Private Sub ComboBox23_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox23.SelectedIndexChanged
        Dim MyString As String


        If CheckBox46.Checked = True Then

            write("#2" & vbCr & 86 & vbCr & ComboBox23.SelectedIndex & vbCr)

        End If


        MyString = ComboBox23.SelectedItem

        Label162.Text = MyString
        Label162.Update()
        Label244.Text = MyString
        Label244.Update()
        Label289.Text = MyString
        Label289.Update()
        Label314.Text = MyString
        Label314.Update()

        GroupBox3.Text = "#4" & " - " & MyString
        GroupBox3.Update()

        statusrx()

    End Sub

    Private Sub ComboBox24_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox24.SelectedIndexChanged

        Dim MyString As String

        If CheckBox46.Checked = True Then

            write("#2" & vbCr & 88 & vbCr & ComboBox24.SelectedIndex & vbCr)

        End If


        MyString = ComboBox24.SelectedItem

        Label163.Text = MyString
        Label163.Update()
        Label243.Text = MyString
        Label243.Update()
        Label290.Text = MyString
        Label290.Update()
        Label315.Text = MyString
        Label315.Update()

        GroupBox2.Text = "#5" & " - " & MyString
        GroupBox2.Update()



        statusrx()

    End Sub

    ''' <summary>
    ''' Writes address 650 as 0 and then address 78 as 350, in that order.
    ''' </summary>
    Private Sub Button44_Click_1(sender As System.Object, e As System.EventArgs) Handles Button44.Click

        write("#2" & vbCr & 650 & vbCr & 0 & vbCr)
        write("#2" & vbCr & 78 & vbCr & 350 & vbCr)

    End Sub

    ''' <summary>
    ''' Writes address 28 as 100 and then address 650 as 0, the reverse order of Button44.
    ''' </summary>
    Private Sub Button43_Click(sender As System.Object, e As System.EventArgs) Handles Button43.Click

        write("#2" & vbCr & 28 & vbCr & 100 & vbCr)
        write("#2" & vbCr & 650 & vbCr & 0 & vbCr)

    End Sub

    ''' <summary>
    ''' Reads any address typed in TextBox11 and shows Val of the reply in RTB1. A reply that does
    ''' not start with a number shows as 0.
    ''' </summary>
    Private Sub Button45_Click_1(sender As System.Object, e As System.EventArgs) Handles Button45.Click

        write("#1" & vbCr & TextBox11.Text & vbCr)
        RTB1.Text = Val(rx)

        RTB1.Update()


    End Sub

    ''' <summary>
    ''' CheckBox46 enables or disables the five doser name lists together. It is the same flag that
    ''' lets their change handlers send the index to the device.
    ''' </summary>
    Private Sub CheckBox46_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox46.CheckedChanged
        If CheckBox46.Checked = True Then

            ComboBox20.Enabled = True

            ComboBox21.Enabled = True

            ComboBox22.Enabled = True
            ComboBox23.Enabled = True
            ComboBox24.Enabled = True
        Else
            ComboBox20.Enabled = False
            ComboBox21.Enabled = False

            ComboBox22.Enabled = False
            ComboBox23.Enabled = False
            ComboBox24.Enabled = False

        End If

    End Sub

    Private Sub PictureBox25_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub CheckBox1_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub Label32_Click(sender As System.Object, e As System.EventArgs) Handles Label32.Click

    End Sub

    Private Sub CheckBox43_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox43.CheckedChanged

    End Sub

    ''' <summary>
    ''' Checking CheckBox2 enables Button4, TextBox1 and TextBox15, and clearing it disables them.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then

            Button4.Enabled = True
            TextBox1.Enabled = True
            TextBox15.Enabled = True


        Else


            Button4.Enabled = False
            TextBox1.Enabled = False
            TextBox15.Enabled = False


        End If
    End Sub

    ''' <summary>
    ''' Scales TextBox3 by 10 and writes the same Integer to addresses 524 and 534, then writes 0 to
    ''' 652. For example, an entry of 2.5 sends 25.
    ''' </summary>
    Private Sub Button27_Click_4(sender As System.Object, e As System.EventArgs) Handles Button27.Click

        Dim drop As Integer

        ' Text that is not a number, or a product too large for Integer, raises an error during
        ' the multiplication. The error jumps to ErrHandler before anything is sent.
        On Error GoTo ErrHandler
        drop = TextBox3.Text * 10

        write("#2" & vbCr & 524 & vbCr & drop & vbCr)
        write("#2" & vbCr & 534 & vbCr & drop & vbCr)
        write("#2" & vbCr & 652 & vbCr & 0 & vbCr)


        ' Exit Sub stops a successful run from falling through into the error message.
        Exit Sub
ErrHandler:
        ' The error text comes from the Makesure key in custom.ini when Customlan is 1 and is
        ' appended to RTB1. Otherwise a message box shows the built-in English text.
        If Customlan = 1 Then


            Dim dataone As New IniFile(My.Application.Info.DirectoryPath + "\custom.ini")
            strData = dataone.GetString("Info", "Makesure", "no data")
            RTB1.Text = RTB1.Text & vbCr & strData & vbCr


        Else

            MsgBox("Make sure you have entered the correct data!", vbInformation, "Not proper data")
        End If

    End Sub
End Class
