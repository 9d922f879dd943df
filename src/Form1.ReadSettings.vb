' Fills the doser settings screen from a series of "#1" queries, each sent through write and
' answered by parsing rx with Val. Each reply is scaled by tenths or hundredths, mapped to a list
' index or tested against 1. It then goes into a check box, combo box, numeric box, time picker,
' label or level image. Button113_Click runs the whole pass and calls read_alarms partway through;
' both share rx, strData and Customlan, which swaps the built-in English texts for ones from
' custom.ini. The serial port is checked only after the first group of reads, and every later read
' runs only when it is open.
Option Compare Text
Imports System.IO.File
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports System.Text
Imports Microsoft.Win32
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports VIBlend.Utilities


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the refresh in a fixed order: a status text, the 930, 1824, 1756 and 1822 reads,
    ''' read_alarms, the five value-or-OFF labels, then the port check. Past that check it enables
    ''' and fills the dose, interval and time controls, reads the flag groups, and works out levels
    ''' and doses left for five channels. It then repeats a few early reads and ends with a "#2"
    ''' message and a finished text. Each value is taken from rx straight after its write, so moving
    ''' a write away from its Val(rx) would pair a control with the wrong reply.
    ''' </summary>
    Private Sub Button113_Click(sender As Object, e As EventArgs) Handles Button113.Click 'Refresh settings on screen from doser
        ' Several working values are Strings: Val's Double lands in readValue, textValue,
        ' stateValue, remaining, doseAmount and fillRatio as text, and the divisions and
        ' comparisons below turn that text back into a Double. The check, optionFlag and
        ' extraCheck variables are Bytes, so each reply is rounded to a whole number and one
        ' outside 0 to 255 cannot be stored. capacity, dosesLeft and intValue are Integers and
        ' round halves to the even neighbour.
        Dim readValue, textValue, stateValue As String, optionFlag, check1, check2, check3, check4, check5, check6, extraCheck As Byte
        Dim check7 As Byte, remaining As String, doseAmount As String, fillRatio As String
        Dim capacity, dosesLeft, intValue As Integer
        ' With Customlan set to 1, the status text comes from the Readingsettings key of the Info
        ' section in custom.ini in the program folder, with "no data" passed as the fallback, and
        ' is appended to RTB1 after a carriage return. The built-in English text instead replaces
        ' whatever RTB1 held.
        If Customlan = 1 Then
            Dim iniscreen As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = iniscreen.GetString("Info", "Readingsettings", "no data")
            Me.RTB1.Text = Me.RTB1.Text & strData & vbCr
        Else
            Me.RTB1.Text = "Reading settings from doser. Please wait..."
        End If
        ' A query is "#1", a carriage return, the number and another carriage return. Val reads
        ' the leading number of rx and gives 0 for an empty or non-numeric reply, so such a reply
        ' reads as 0. For 930 the mapping is inverted: 0 selects index 1 and 1 selects index 0;
        ' any other reply leaves ComboBox43 as it was.
        write("#1" & vbCr & "930" & vbCr)
        readValue = Val(rx)
        Select Case readValue
            Case 0 : ComboBox43.SelectedIndex = 1
            Case 1 : ComboBox43.SelectedIndex = 0
        End Select
        ' CheckBox102 is ticked only for a reply of exactly 1; 0, 2 or an empty reply all clear
        ' it.
        write("#1" & vbCr & "1824" & vbCr)
        check1 = Val(rx)
        If check1 = 1 Then
            CheckBox102.Checked = True
        Else
            CheckBox102.Checked = False
        End If
        CheckBox102.Update()
        ' The reply to 1756 goes into NumericUpDown44 unscaled; the text held in readValue is
        ' converted to Decimal on assignment.
        write("#1" & vbCr & "1756" & vbCr)
        readValue = Val(rx)
        NumericUpDown44.Value = readValue
        NumericUpDown44.Update()
        ' The reply to 1822 selects the ComboBox45 index equal to it. Because textValue holds
        ' Val's result as text, 3 becomes "3" and matches, while 2.5 becomes "2.5", matches no
        ' Case and leaves the selection unchanged, as does anything above 6.
        write("#1" & vbCr & "1822" & vbCr)
        textValue = Val(rx)
        Select Case textValue
            Case Is = "0" : ComboBox45.SelectedIndex = 0
            Case Is = "1" : ComboBox45.SelectedIndex = 1
            Case Is = "2" : ComboBox45.SelectedIndex = 2
            Case Is = "3" : ComboBox45.SelectedIndex = 3
            Case Is = "4" : ComboBox45.SelectedIndex = 4
            Case Is = "5" : ComboBox45.SelectedIndex = 5
            Case Is = "6" : ComboBox45.SelectedIndex = 6
        End Select
        ' The four alarm labels are filled here, inside the same query sequence and before the
        ' value labels; they are not read again later in this handler.
        read_alarms()
        ' The next five pairs each read a value and a switch: 1720 with 580 for Label283, 1722
        ' with 582 for Label286, 1724 with 584 for Label282, 1726 with 586 for Label284 and 1728
        ' with 588 for Label285.
        write("#1" & vbCr & "1720" & vbCr)
        readValue = Val(rx)
        ' The value is in hundredths, so raw 2550 shows as 25.5.
        textValue = readValue / 100
        ' textValue is text here, so comparing it with 0 converts it back to a number; raw -150
        ' gives "-1.5", counts as negative and is shown as 0.
        If textValue < 0 Then
            textValue = 0
        Else
        End If
        ' The label shows the number only when the switch reply is exactly 1; anything else, an
        ' empty reply included, shows OFF. The same switch replies are read again later to set
        ' ComboBox33 to ComboBox37.
        write("#1" & vbCr & "580" & vbCr)
        stateValue = Val(rx)
        If stateValue = 1 Then
            Label283.Text = textValue
            Label283.Update()
        Else
            Label283.Text = "OFF"
            Label283.Update()
        End If
        write("#1" & vbCr & "1722" & vbCr)
        readValue = Val(rx)
        textValue = readValue / 100
        If textValue < 0 Then
            textValue = 0
        Else
        End If
        write("#1" & vbCr & "582" & vbCr)
        stateValue = Val(rx)
        If stateValue = 1 Then
            Label286.Text = textValue
            Label286.Update()
        Else
            Label286.Text = "OFF"
            Label286.Update()
        End If
        write("#1" & vbCr & "1724" & vbCr)
        readValue = Val(rx)
        textValue = readValue / 100
        If textValue < 0 Then
            textValue = 0
        Else
        End If
        write("#1" & vbCr & "584" & vbCr)
        stateValue = Val(rx)
        If stateValue = 1 Then
            Label282.Text = textValue
            Label282.Update()
        Else
            Label282.Text = "OFF"
            Label282.Update()
        End If
        write("#1" & vbCr & "1726" & vbCr)
        readValue = Val(rx)
        textValue = readValue / 100
        If textValue < 0 Then
            textValue = 0
        Else
        End If
        write("#1" & vbCr & "586" & vbCr)
        stateValue = Val(rx)
        If stateValue = 1 Then
            Label284.Text = textValue
            Label284.Update()
        Else
            Label284.Text = "OFF"
            Label284.Update()
        End If
        write("#1" & vbCr & "1728" & vbCr)
        readValue = Val(rx)
        textValue = readValue / 100
        If textValue < 0 Then
            textValue = 0
        Else
        End If
        write("#1" & vbCr & "588" & vbCr)
        stateValue = Val(rx)
        If stateValue = 1 Then
            Label285.Text = textValue
            Label285.Update()
        Else
            Label285.Text = "OFF"
            Label285.Update()
        End If
        ' With the port closed, the reads before this block have already run, and the handler
        ' ends here with the connect-first message.
        If SerialPort1.IsOpen Then
            ' pause(200) runs before the longer series. The fifteen numeric, combo and time-picker
            ' controls are enabled only on this open-port path and before they are filled, so a
            ' closed port leaves their enabled state as it was.
            pause(200)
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

            write("#1" & vbCr & "200" & vbCr)
            intValue = Val(rx)
            convert_int_time(intValue)
            write("#1" & vbCr & "150" & vbCr)
            readValue = Val(rx)
            ' The channel-1 amount at 150 is held in tenths, while the amounts at 152 to 158 are
            ' in hundredths: raw 25 shows 2.5 here and 0.25 on the other channels. A zero reading
            ' is shown as the smallest step, 0.1 or 0.01. A reading outside the control's Minimum
            ' to Maximum is shown at the nearer limit, as assigning it would throw.
            readValue = readValue / 10
            If readValue = 0 Then
                readValue = 0.1
            Else
            End If
            NumericUpDown2.Value = Math.Min(Math.Max(CDec(readValue), NumericUpDown2.Minimum), NumericUpDown2.Maximum)
            NumericUpDown2.Update()
            write("#1" & vbCr & "152" & vbCr)
            readValue = Val(rx)
            readValue = readValue / 100
            If readValue = 0 Then
                readValue = 0.01
            Else
            End If
            NumericUpDown3.Value = Math.Min(Math.Max(CDec(readValue), NumericUpDown3.Minimum), NumericUpDown3.Maximum)
            NumericUpDown3.Update()
            write("#1" & vbCr & "154" & vbCr)
            readValue = Val(rx)
            readValue = readValue / 100
            If readValue = 0 Then
                readValue = 0.01
            Else
            End If
            NumericUpDown7.Value = Math.Min(Math.Max(CDec(readValue), NumericUpDown7.Minimum), NumericUpDown7.Maximum)
            NumericUpDown7.Update()
            write("#1" & vbCr & "156" & vbCr)
            readValue = Val(rx)
            readValue = readValue / 100
            If readValue = 0 Then
                readValue = 0.01
            Else
            End If
            NumericUpDown23.Value = Math.Min(Math.Max(CDec(readValue), NumericUpDown23.Minimum), NumericUpDown23.Maximum)
            NumericUpDown23.Update()
            write("#1" & vbCr & "158" & vbCr)
            readValue = Val(rx)
            readValue = readValue / 100
            If readValue = 0 Then
                readValue = 0.01
            Else
            End If
            NumericUpDown24.Value = Math.Min(Math.Max(CDec(readValue), NumericUpDown24.Minimum), NumericUpDown24.Maximum)
            NumericUpDown24.Update()
            write("#1" & vbCr & "160" & vbCr)
            intValue = Val(rx)
            ' Raw values map to list positions out of numeric order. The values 1, 2, 4, 6, 12, 24
            ' and 5 give indexes 0 to 6, 144 gives index 7 on ComboBox8 only, and 11 the last
            ' index. A value not listed leaves the current selection unchanged.
            Select Case intValue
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
            ' With no 144 entry, 11 takes index 7 here, one lower than on ComboBox8; ComboBox10 to
            ' ComboBox12 below use the same eight-entry table.
            write("#1" & vbCr & "162" & vbCr)
            intValue = Val(rx)
            Select Case intValue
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
            write("#1" & vbCr & "164" & vbCr)
            intValue = Val(rx)
            Select Case intValue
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
            write("#1" & vbCr & "166" & vbCr)
            intValue = Val(rx)
            Select Case intValue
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
            write("#1" & vbCr & "168" & vbCr)
            intValue = Val(rx)
            Select Case intValue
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
            ' Times come from 200, 250, 300, 350 and 400, fifty apart, into DateTimePicker8, 9,
            ' 12, 13 and 24. Each picker takes str_time as it stands after convert_int_time has
            ' run on its own reply, so the call and the assignment must stay together and in this
            ' order, or a picker would get the previous time.
            write("#1" & vbCr & "200" & vbCr)
            intValue = Val(rx)
            convert_int_time(intValue)
            DateTimePicker8.Text = str_time
            DateTimePicker8.Update()
            write("#1" & vbCr & "250" & vbCr)
            intValue = Val(rx)
            convert_int_time(intValue)
            DateTimePicker9.Text = str_time
            DateTimePicker9.Update()
            write("#1" & vbCr & "300" & vbCr)
            intValue = Val(rx)
            convert_int_time(intValue)
            DateTimePicker12.Text = str_time
            DateTimePicker12.Update()
            write("#1" & vbCr & "350" & vbCr)
            intValue = Val(rx)
            convert_int_time(intValue)
            DateTimePicker13.Text = str_time
            DateTimePicker13.Update()
            write("#1" & vbCr & "400" & vbCr)
            intValue = Val(rx)
            convert_int_time(intValue)
            DateTimePicker24.Text = str_time
            DateTimePicker24.Update()


            ' The switch replies of 580 to 588 now set ComboBox33 to ComboBox37: exactly 1 selects
            ' index 0, while 0 and every other reply select index 1, so unlike ComboBox43 these
            ' lists always get a selection.
            write("#1" & vbCr & "580" & vbCr)
            intValue = Val(rx)
            Select Case intValue
                Case 0
                    ComboBox33.SelectedIndex = 1
                Case 1
                    ComboBox33.SelectedIndex = 0
                Case Else
                    ComboBox33.SelectedIndex = 1
            End Select
            write("#1" & vbCr & "582" & vbCr)
            intValue = Val(rx)
            Select Case intValue
                Case 0
                    ComboBox34.SelectedIndex = 1
                Case 1
                    ComboBox34.SelectedIndex = 0
                Case Else
                    ComboBox34.SelectedIndex = 1
            End Select
            write("#1" & vbCr & "584" & vbCr)
            intValue = Val(rx)
            Select Case intValue
                Case 0
                    ComboBox35.SelectedIndex = 1
                Case 1
                    ComboBox35.SelectedIndex = 0
                Case Else
                    ComboBox35.SelectedIndex = 1
            End Select
            write("#1" & vbCr & "586" & vbCr)
            intValue = Val(rx)
            Select Case intValue
                Case 0
                    ComboBox36.SelectedIndex = 1
                Case 1
                    ComboBox36.SelectedIndex = 0
                Case Else
                    ComboBox36.SelectedIndex = 1
            End Select
            write("#1" & vbCr & "588" & vbCr)
            intValue = Val(rx)
            Select Case intValue
                Case 0
                    ComboBox37.SelectedIndex = 1
                Case 1
                    ComboBox37.SelectedIndex = 0
                Case Else
                    ComboBox37.SelectedIndex = 1
            End Select
        Else
            ' This message replaces the status text rather than appending to it, and Exit Sub then
            ' skips the flag groups, the levels, the "#2" message and the finished text.
            If Customlan = 1 Then
                Dim inicon As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                strData = inicon.GetString("Info", "Connectfirst", "no data")
                Me.RTB1.Text = strData & vbCr
            Else
                Me.RTB1.Text = "Connect first!"
            End If
            Exit Sub
        End If
        ' From here on the flag reads share one rule: a box is ticked only for a reply of exactly
        ' 1. check1 to check7 are reused in each group of seven, and each value is used only in
        ' the Select right after it is read.
        pause(5)
        ' 98 sets CheckBox45 on its own, outside the groups of seven.
        write("#1" & vbCr & "98" & vbCr)
        check1 = Val(rx)
        Select Case check1
            Case 1
                CheckBox45.Checked = True
                CheckBox45.Update()
            Case Else
                CheckBox45.Checked = False
                CheckBox45.Update()
        End Select
        ' The first group, 800 to 812 in steps of 2, maps straight onto CheckBox60 to CheckBox66.
        write("#1" & vbCr & "800" & vbCr)
        check1 = Val(rx)
        Select Case check1
            Case 1
                CheckBox60.Checked = True
                CheckBox60.Update()
            Case Else
                CheckBox60.Checked = False
                CheckBox60.Update()
        End Select
        write("#1" & vbCr & "802" & vbCr)
        check2 = Val(rx)
        Select Case check2
            Case 1
                CheckBox61.Checked = True
                CheckBox61.Update()
            Case Else
                CheckBox61.Checked = False
                CheckBox61.Update()
        End Select
        write("#1" & vbCr & "804" & vbCr)
        check3 = Val(rx)
        Select Case check3
            Case 1
                CheckBox62.Checked = True
                CheckBox62.Update()
            Case Else
                CheckBox62.Checked = False
                CheckBox62.Update()
        End Select
        write("#1" & vbCr & "806" & vbCr)
        check4 = Val(rx)
        Select Case check4
            Case 1
                CheckBox63.Checked = True
                CheckBox63.Update()
            Case Else
                CheckBox63.Checked = False
                CheckBox63.Update()
        End Select
        write("#1" & vbCr & "808" & vbCr)
        check5 = Val(rx)
        Select Case check5
            Case 1
                CheckBox64.Checked = True
                CheckBox64.Update()
            Case Else
                CheckBox64.Checked = False
                CheckBox64.Update()
        End Select
        write("#1" & vbCr & "810" & vbCr)
        check6 = Val(rx)
        Select Case check6
            Case 1
                CheckBox65.Checked = True
                CheckBox65.Update()
            Case Else
                CheckBox65.Checked = False
                CheckBox65.Update()
        End Select
        'argonC
        write("#1" & vbCr & "812" & vbCr)
        check7 = Val(rx)
        Select Case check7
            Case 1
                CheckBox66.Checked = True
                CheckBox66.Update()
            Case Else
                CheckBox66.Checked = False
                CheckBox66.Update()
        End Select
        'bicarbA
        write("#1" & vbCr & "820" & vbCr)
        ' 820 to 832 map to CheckBox70, 72, 74, 75, 73, 71 and 69 in that order, rising by two and
        ' then falling, so the box numbers do not follow the query order.
        check1 = Val(rx)
        Select Case check1
            Case 1
                CheckBox70.Checked = True
                CheckBox70.Update()
            Case Else
                CheckBox70.Checked = False
                CheckBox70.Update()
        End Select
        'microC
        write("#1" & vbCr & "822" & vbCr)
        check2 = Val(rx)
        Select Case check2
            Case 1
                CheckBox72.Checked = True
                CheckBox72.Update()
            Case Else
                CheckBox72.Checked = False
                CheckBox72.Update()
        End Select
        'lanthanum B
        write("#1" & vbCr & "824" & vbCr)
        check3 = Val(rx)
        Select Case check3
            Case 1
                CheckBox74.Checked = True
                CheckBox74.Update()
            Case Else
                CheckBox74.Checked = False
                CheckBox74.Update()
        End Select
        'Aloe Power
        write("#1" & vbCr & "826" & vbCr)
        check4 = Val(rx)
        Select Case check4
            Case 1
                CheckBox75.Checked = True
                CheckBox75.Update()
            Case Else
                CheckBox75.Checked = False
                CheckBox75.Update()
        End Select
        'Marine snow A
        write("#1" & vbCr & "828" & vbCr)
        check5 = Val(rx)
        Select Case check5
            Case 1
                CheckBox73.Checked = True
                CheckBox73.Update()
            Case Else
                CheckBox73.Checked = False
                CheckBox73.Update()
        End Select
        'Marine snow B
        write("#1" & vbCr & "830" & vbCr)
        check6 = Val(rx)
        Select Case check6
            Case 1
                CheckBox71.Checked = True
                CheckBox71.Update()
            Case Else
                CheckBox71.Checked = False
                CheckBox71.Update()
        End Select
        'Marine snow C
        write("#1" & vbCr & "832" & vbCr)
        check7 = Val(rx)
        Select Case check7
            Case 1
                CheckBox69.Checked = True
                CheckBox69.Update()
            Case Else
                CheckBox69.Checked = False
                CheckBox69.Update()
        End Select

        'Cuvette 1
        write("#1" & vbCr & "840" & vbCr)
        ' 840 to 852 follow the same rising-then-falling pattern: CheckBox78, 80, 82, 83, 81, 79
        ' and 77.
        check1 = Val(rx)
        Select Case check1
            Case 1
                CheckBox78.Checked = True
                CheckBox78.Update()
            Case Else
                CheckBox78.Checked = False
                CheckBox78.Update()
        End Select
        write("#1" & vbCr & "842" & vbCr)
        check2 = Val(rx)
        Select Case check2
            Case 1
                CheckBox80.Checked = True
                CheckBox80.Update()
            Case Else
                CheckBox80.Checked = False
                CheckBox80.Update()
        End Select
        write("#1" & vbCr & "844" & vbCr)
        check3 = Val(rx)
        Select Case check3
            Case 1
                CheckBox82.Checked = True
                CheckBox82.Update()
            Case Else
                CheckBox82.Checked = False
                CheckBox82.Update()
        End Select
        write("#1" & vbCr & "846" & vbCr)
        check4 = Val(rx)
        Select Case check4
            Case 1
                CheckBox83.Checked = True
                CheckBox83.Update()
            Case Else
                CheckBox83.Checked = False
                CheckBox83.Update()
        End Select
        write("#1" & vbCr & "848" & vbCr)
        check5 = Val(rx)
        Select Case check5
            Case 1
                CheckBox81.Checked = True
                CheckBox81.Update()
            Case Else
                CheckBox81.Checked = False
                CheckBox81.Update()
        End Select
        write("#1" & vbCr & "850" & vbCr)
        check6 = Val(rx)
        Select Case check6
            Case 1
                CheckBox79.Checked = True
                CheckBox79.Update()
            Case Else
                CheckBox79.Checked = False
                CheckBox79.Update()
        End Select
        write("#1" & vbCr & "852" & vbCr)
        check7 = Val(rx)
        Select Case check7
            Case 1
                CheckBox77.Checked = True
                CheckBox77.Update()
            Case Else
                CheckBox77.Checked = False
                CheckBox77.Update()
        End Select

        'Cuvette 2
        write("#1" & vbCr & "860" & vbCr)
        ' 860 to 872 go to CheckBox86, 88, 90, 91, 89, 87 and 85.
        check1 = Val(rx)
        Select Case check1
            Case 1
                CheckBox86.Checked = True
                CheckBox86.Update()
            Case Else
                CheckBox86.Checked = False
                CheckBox86.Update()
        End Select
        write("#1" & vbCr & "862" & vbCr)
        check2 = Val(rx)
        Select Case check2
            Case 1
                CheckBox88.Checked = True
                CheckBox88.Update()
            Case Else
                CheckBox88.Checked = False
                CheckBox88.Update()
        End Select
        write("#1" & vbCr & "864" & vbCr)
        check3 = Val(rx)
        Select Case check3
            Case 1
                CheckBox90.Checked = True
                CheckBox90.Update()
            Case Else
                CheckBox90.Checked = False
                CheckBox90.Update()
        End Select
        write("#1" & vbCr & "866" & vbCr)
        check4 = Val(rx)
        Select Case check4
            Case 1
                CheckBox91.Checked = True
                CheckBox91.Update()
            Case Else
                CheckBox91.Checked = False
                CheckBox91.Update()
        End Select
        write("#1" & vbCr & "868" & vbCr)
        check5 = Val(rx)
        Select Case check5
            Case 1
                CheckBox89.Checked = True
                CheckBox89.Update()
            Case Else
                CheckBox89.Checked = False
                CheckBox89.Update()
        End Select
        write("#1" & vbCr & "870" & vbCr)
        check6 = Val(rx)
        Select Case check6
            Case 1
                CheckBox87.Checked = True
                CheckBox87.Update()
            Case Else
                CheckBox87.Checked = False
                CheckBox87.Update()
        End Select
        write("#1" & vbCr & "872" & vbCr)
        check7 = Val(rx)
        Select Case check7
            Case 1
                CheckBox85.Checked = True
                CheckBox85.Update()
            Case Else
                CheckBox85.Checked = False
                CheckBox85.Update()
        End Select
        'Cuvette 3
        write("#1" & vbCr & "880" & vbCr)
        ' 880 to 892 go to CheckBox94, 96, 98, 99, 97, 95 and 93; each of the last four groups
        ' starts eight boxes above the one before.
        check1 = Val(rx)
        Select Case check1
            Case 1
                CheckBox94.Checked = True
                CheckBox94.Update()
            Case Else
                CheckBox94.Checked = False
                CheckBox94.Update()
        End Select
        write("#1" & vbCr & "882" & vbCr)
        check2 = Val(rx)
        Select Case check2
            Case 1
                CheckBox96.Checked = True
                CheckBox96.Update()
            Case Else
                CheckBox96.Checked = False
                CheckBox96.Update()
        End Select
        write("#1" & vbCr & "884" & vbCr)
        check3 = Val(rx)
        Select Case check3
            Case 1
                CheckBox98.Checked = True
                CheckBox98.Update()
            Case Else
                CheckBox98.Checked = False
                CheckBox98.Update()
        End Select
        write("#1" & vbCr & "886" & vbCr)
        check4 = Val(rx)
        Select Case check4
            Case 1
                CheckBox99.Checked = True
                CheckBox99.Update()
            Case Else
                CheckBox99.Checked = False
                CheckBox99.Update()
        End Select
        write("#1" & vbCr & "888" & vbCr)
        check5 = Val(rx)
        Select Case check5
            Case 1
                CheckBox97.Checked = True
                CheckBox97.Update()
            Case Else
                CheckBox97.Checked = False
                CheckBox97.Update()
        End Select
        write("#1" & vbCr & "890" & vbCr)
        check6 = Val(rx)
        Select Case check6
            Case 1
                CheckBox95.Checked = True
                CheckBox95.Update()
            Case Else
                CheckBox95.Checked = False
                CheckBox95.Update()
        End Select
        write("#1" & vbCr & "892" & vbCr)
        check7 = Val(rx)
        Select Case check7
            Case 1
                CheckBox93.Checked = True
                CheckBox93.Update()
            Case Else
                CheckBox93.Checked = False
                CheckBox93.Update()
        End Select

        ' Each channel reads three values: a capacity at 530 + 2n, a remaining amount at 520 + 2n
        ' and a dose at 150 + 2n, for n from 0 to 4. The numbers are written without quotes here,
        ' but & turns 530 into "530", so the message is the same as the quoted form.
        write("#1" & vbCr & 530 & vbCr)
        capacity = Val(rx)
        ' capacity is an Integer, so the tenths are rounded away with halves going to the even
        ' neighbour: raw 455 gives 45.5 and shows 46, raw 445 gives 44.5 and shows 44.
        capacity = capacity / 10
        Label186.Text = capacity
        Label186.Update()
        write("#1" & vbCr & 520 & vbCr)
        remaining = Val(rx)
        ' remaining is text, so its tenths survive: raw 305 shows 30.5.
        remaining = remaining / 10
        Label54.Text = remaining
        Label54.Update()
        write("#1" & vbCr & 150 & vbCr)
        doseAmount = Val(rx)
        ' The first dose is scaled by 10, the same as NumericUpDown2; the other channels below
        ' divide their dose by 100.
        doseAmount = doseAmount / 10
        Label144.Text = doseAmount
        Label144.Update()
        ' The ratio divides the label texts, not the variables, so it uses the rounded whole
        ' capacity: remaining 30.5 over a capacity shown as 46 gives about 0.663.
        fillRatio = Label54.Text / Label186.Text
        ' dosesLeft is an Integer, so the quotient is rounded to whole doses with banker's
        ' rounding. For example, 45.0 / 2.5 gives 18, and 45.0 / 4.0 gives 11.25, stored as 11.
        ' A dose of 0, or an empty reply, has no quotient and shows 0 doses left.
        dosesLeft = If(doseAmount = 0, 0, Label54.Text / Label144.Text)
        Label134.Text = dosesLeft

        ' Seven bands pick the image: 0 to 0.03 gives but0s, then the bands ending at 0.15, 0.3,
        ' 0.45, 0.6, 0.8 and 1.0 give but1s to but6s, each excluding its lower bound. The bands do
        ' not overlap, so at most one matches; 0.663 gets but5s. A ratio below 0 or above 1.0
        ' matches none and leaves the previous image, as with remaining 44.5 over raw 445 shown as
        ' 44, about 1.01.
        If fillRatio >= 0 And fillRatio <= 0.03 Then
            PictureBox1.BackgroundImage = My.Resources.but0s
        Else
        End If
        If fillRatio > 0.03 And fillRatio <= 0.15 Then
            PictureBox1.BackgroundImage = My.Resources.but1s
        Else
        End If
        If fillRatio > 0.15 And fillRatio <= 0.3 Then
            PictureBox1.BackgroundImage = My.Resources.but2s
        Else
        End If
        If fillRatio > 0.3 And fillRatio <= 0.45 Then
            PictureBox1.BackgroundImage = My.Resources.but3s
        Else
        End If
        If fillRatio > 0.45 And fillRatio <= 0.6 Then
            PictureBox1.BackgroundImage = My.Resources.but4s
        Else
        End If
        If fillRatio > 0.6 And fillRatio <= 0.8 Then
            PictureBox1.BackgroundImage = My.Resources.but5s
        Else
        End If
        If fillRatio > 0.8 And fillRatio <= 1.0 Then
            PictureBox1.BackgroundImage = My.Resources.but6s
        Else
        End If

        ' Second channel: 532, 522 and 152 into Label192, Label55 and Label145, with the dose in
        ' hundredths, so raw 25 shows 0.25.
        write("#1" & vbCr & 532 & vbCr)
        capacity = Val(rx)
        capacity = capacity / 10
        Label192.Text = capacity
        Label192.Update()
        write("#1" & vbCr & 522 & vbCr)
        remaining = Val(rx)
        remaining = remaining / 10
        Label55.Text = remaining
        Label55.Update()
        write("#1" & vbCr & 152 & vbCr)
        doseAmount = Val(rx)
        doseAmount = doseAmount / 100
        Label145.Text = doseAmount
        Label145.Update()
        ' Here the doses-left figure is worked out before the ratio; both read only the labels, so
        ' the order does not change either result.
        dosesLeft = If(doseAmount = 0, 0, Label55.Text / Label145.Text)
        Label135.Text = dosesLeft
        fillRatio = Label55.Text / Label192.Text
        If fillRatio >= 0 And fillRatio <= 0.03 Then
            PictureBox2.BackgroundImage = My.Resources.but0s
        Else
        End If
        If fillRatio > 0.03 And fillRatio <= 0.15 Then
            PictureBox2.BackgroundImage = My.Resources.but1s
        Else
        End If
        If fillRatio > 0.15 And fillRatio <= 0.3 Then
            PictureBox2.BackgroundImage = My.Resources.but2s
        Else
        End If
        If fillRatio > 0.3 And fillRatio <= 0.45 Then
            PictureBox2.BackgroundImage = My.Resources.but3s
        Else
        End If
        If fillRatio > 0.45 And fillRatio <= 0.6 Then
            PictureBox2.BackgroundImage = My.Resources.but4s
        Else
        End If
        If fillRatio > 0.6 And fillRatio <= 0.8 Then
            PictureBox2.BackgroundImage = My.Resources.but5s
        Else
        End If
        If fillRatio > 0.8 And fillRatio <= 1.0 Then
            PictureBox2.BackgroundImage = My.Resources.but6s
        Else
        End If

        ' Third channel: 534, 524 and 154, shown in Label193, Label91 and Label146, with doses
        ' left in Label136 and the image in PictureBox7.
        write("#1" & vbCr & 534 & vbCr)
        capacity = Val(rx)
        capacity = capacity / 10
        Label193.Text = capacity
        Label193.Update()
        write("#1" & vbCr & 524 & vbCr)
        remaining = Val(rx)
        remaining = remaining / 10
        Label91.Text = remaining
        Label91.Update()
        write("#1" & vbCr & 154 & vbCr)
        doseAmount = Val(rx)
        doseAmount = doseAmount / 100
        Label146.Text = doseAmount
        Label146.Update()
        dosesLeft = If(doseAmount = 0, 0, Label91.Text / Label146.Text)
        Label136.Text = dosesLeft
        fillRatio = Label91.Text / Label193.Text
        If fillRatio >= 0 And fillRatio <= 0.03 Then
            PictureBox7.BackgroundImage = My.Resources.but0s
        Else
        End If
        If fillRatio > 0.03 And fillRatio <= 0.15 Then
            PictureBox7.BackgroundImage = My.Resources.but1s
        Else
        End If
        If fillRatio > 0.15 And fillRatio <= 0.3 Then
            PictureBox7.BackgroundImage = My.Resources.but2s
        Else
        End If
        If fillRatio > 0.3 And fillRatio <= 0.45 Then
            PictureBox7.BackgroundImage = My.Resources.but3s
        Else
        End If
        If fillRatio > 0.45 And fillRatio <= 0.6 Then
            PictureBox7.BackgroundImage = My.Resources.but4s
        Else
        End If
        If fillRatio > 0.6 And fillRatio <= 0.8 Then
            PictureBox7.BackgroundImage = My.Resources.but5s
        Else
        End If
        If fillRatio > 0.8 And fillRatio <= 1.0 Then
            PictureBox7.BackgroundImage = My.Resources.but6s
        Else
        End If

        ' Fourth channel: 536, 526 and 156, shown in Label194, Label92 and Label147, with doses
        ' left in Label137 and the image in PictureBox19.
        write("#1" & vbCr & 536 & vbCr)
        capacity = Val(rx)
        capacity = capacity / 10
        Label194.Text = capacity
        Label194.Update()
        write("#1" & vbCr & 526 & vbCr)
        remaining = Val(rx)
        remaining = remaining / 10
        Label92.Text = remaining
        Label92.Update()
        write("#1" & vbCr & 156 & vbCr)
        doseAmount = Val(rx)
        doseAmount = doseAmount / 100
        Label147.Text = doseAmount
        Label147.Update()
        dosesLeft = If(doseAmount = 0, 0, Label92.Text / Label147.Text)
        Label137.Text = dosesLeft
        fillRatio = Label92.Text / Label194.Text
        If fillRatio >= 0 And fillRatio <= 0.03 Then
            PictureBox19.BackgroundImage = My.Resources.but0s
        Else
        End If
        If fillRatio > 0.03 And fillRatio <= 0.15 Then
            PictureBox19.BackgroundImage = My.Resources.but1s
        Else
        End If
        If fillRatio > 0.15 And fillRatio <= 0.3 Then
            PictureBox19.BackgroundImage = My.Resources.but2s
        Else
        End If
        If fillRatio > 0.3 And fillRatio <= 0.45 Then
            PictureBox19.BackgroundImage = My.Resources.but3s
        Else
        End If
        If fillRatio > 0.45 And fillRatio <= 0.6 Then
            PictureBox19.BackgroundImage = My.Resources.but4s
        Else
        End If
        If fillRatio > 0.6 And fillRatio <= 0.8 Then
            PictureBox19.BackgroundImage = My.Resources.but5s
        Else
        End If
        If fillRatio > 0.8 And fillRatio <= 1.0 Then
            PictureBox19.BackgroundImage = My.Resources.but6s
        Else
        End If

        ' Fifth channel: 538, 528 and 158, shown in Label195, Label123 and Label148, with doses
        ' left in Label138 and the image in PictureBox20.
        write("#1" & vbCr & 538 & vbCr)
        capacity = Val(rx)
        capacity = capacity / 10
        Label195.Text = capacity
        Label195.Update()
        write("#1" & vbCr & 528 & vbCr)
        remaining = Val(rx)
        remaining = remaining / 10
        Label123.Text = remaining
        Label123.Update()
        write("#1" & vbCr & 158 & vbCr)
        doseAmount = Val(rx)
        doseAmount = doseAmount / 100
        Label148.Text = doseAmount
        Label148.Update()
        dosesLeft = If(doseAmount = 0, 0, Label123.Text / Label148.Text)
        Label138.Text = dosesLeft
        fillRatio = Label123.Text / Label195.Text
        If fillRatio >= 0 And fillRatio <= 0.03 Then
            PictureBox20.BackgroundImage = My.Resources.but0s
        Else
        End If
        If fillRatio > 0.03 And fillRatio <= 0.15 Then
            PictureBox20.BackgroundImage = My.Resources.but1s
        Else
        End If
        If fillRatio > 0.15 And fillRatio <= 0.3 Then
            PictureBox20.BackgroundImage = My.Resources.but2s
        Else
        End If
        If fillRatio > 0.3 And fillRatio <= 0.45 Then
            PictureBox20.BackgroundImage = My.Resources.but3s
        Else
        End If
        If fillRatio > 0.45 And fillRatio <= 0.6 Then
            PictureBox20.BackgroundImage = My.Resources.but4s
        Else
        End If
        If fillRatio > 0.6 And fillRatio <= 0.8 Then
            PictureBox20.BackgroundImage = My.Resources.but5s
        Else
        End If
        If fillRatio > 0.8 And fillRatio <= 1.0 Then
            PictureBox20.BackgroundImage = My.Resources.but6s
        Else
        End If

        ' 930, 1756 and 1822 are read a second time with the same mappings as at the start, so
        ' ComboBox43, NumericUpDown44 and ComboBox45 end up with the later replies.
        write("#1" & vbCr & "930" & vbCr)
        readValue = Val(rx)
        Select Case readValue
            Case 0 : ComboBox43.SelectedIndex = 1
            Case 1 : ComboBox43.SelectedIndex = 0
        End Select
        write("#1" & vbCr & "1756" & vbCr)
        readValue = Val(rx)
        NumericUpDown44.Value = readValue
        NumericUpDown44.Update()
        write("#1" & vbCr & "1822" & vbCr)
        textValue = Val(rx)
        Select Case textValue
            Case Is = "0" : ComboBox45.SelectedIndex = 0
            Case Is = "1" : ComboBox45.SelectedIndex = 1
            Case Is = "2" : ComboBox45.SelectedIndex = 2
            Case Is = "3" : ComboBox45.SelectedIndex = 3
            Case Is = "4" : ComboBox45.SelectedIndex = 4
            Case Is = "5" : ComboBox45.SelectedIndex = 5
            Case Is = "6" : ComboBox45.SelectedIndex = 6
        End Select
        ' 920 to 928 tick CheckBox68, 76, 84, 92 and 100, eight apart, again only for a reply of
        ' exactly 1.
        write("#1" & vbCr & "920" & vbCr)
        extraCheck = Val(rx)
        Select Case extraCheck
            Case 1
                CheckBox68.Checked = True
            Case Else
                CheckBox68.Checked = False
        End Select
        write("#1" & vbCr & "922" & vbCr)
        extraCheck = Val(rx)
        Select Case extraCheck
            Case 1
                CheckBox76.Checked = True
                CheckBox76.Update()
            Case Else
                CheckBox76.Checked = False
                CheckBox76.Update()
        End Select
        write("#1" & vbCr & "924" & vbCr)
        extraCheck = Val(rx)
        Select Case extraCheck
            Case 1
                CheckBox84.Checked = True
                CheckBox84.Update()
            Case Else
                CheckBox84.Checked = False
                CheckBox84.Update()
        End Select
        write("#1" & vbCr & "926" & vbCr)
        extraCheck = Val(rx)
        Select Case extraCheck
            Case 1
                CheckBox92.Checked = True
                CheckBox92.Update()
            Case Else
                CheckBox92.Checked = False
                CheckBox92.Update()
        End Select
        write("#1" & vbCr & "928" & vbCr)
        extraCheck = Val(rx)
        Select Case extraCheck
            Case 1
                CheckBox100.Checked = True
                CheckBox100.Update()
            Case Else
                CheckBox100.Checked = False
                CheckBox100.Update()
        End Select

        ' 136 sets CheckBox42 by the same exactly-1 rule.
        write("#1" & vbCr & "136" & vbCr)
        optionFlag = Val(rx)
        If optionFlag = 1 Then
            CheckBox42.Checked = True
            CheckBox42.Update()
        Else
            CheckBox42.Checked = False
            CheckBox42.Update()
        End If

        ' Unlike every query above, this "#2" message carries a third field, 0, after 1660, and no
        ' reply is parsed from rx after it.
        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)

        ' The finished text replaces RTB1 in both branches, so the reading-settings text shown at
        ' the start does not stay on screen.
        If Customlan = 1 Then
            Dim iniscreen As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = iniscreen.GetString("Info", "Refreshingfinished", "no data")
            Me.RTB1.Text = strData & vbCr
        Else
            Me.RTB1.Text = "Refreshing finished. Doser ready to work..."
        End If
    End Sub

    ''' <summary>
    ''' Reads the four alarm flags 650/652/654/656 (temperature, liquid, top-off, high water) into
    ''' Label270/272/274/276, for Read settings (Button113) and the Check button of the alarm box.
    ''' </summary>
    Private Sub read_alarms()
        ' The four flags use the same steps: query, round the reply into a Byte, then show the Yes
        ' text only for exactly 1; 0, any other number and an empty reply all show the No text.
        Dim check1 As Byte
        write("#1" & vbCr & "650" & vbCr)
        check1 = Val(rx)
        ' With Customlan set, custom.ini is opened again for each flag and both the Yes and No
        ' keys are read, keeping only the one that matches. strData is the shared field
        ' Button113_Click also uses, so after this method it holds the No text from custom.ini.
        If Customlan = 1 Then
            Dim iniscreen As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = iniscreen.GetString("Info", "Yes", "no data")
            If check1 = 1 Then Label270.Text = strData
            strData = iniscreen.GetString("Info", "No", "no data")
            If check1 <> 1 Then Label270.Text = strData
        Else
            If check1 = 1 Then Label270.Text = "Yes"
            If check1 <> 1 Then Label270.Text = "No"
        End If
        Label270.Update()
        ' 652 goes to Label272 by the same rule.
        write("#1" & vbCr & "652" & vbCr)
        check1 = Val(rx)
        If Customlan = 1 Then
            Dim iniscreen As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = iniscreen.GetString("Info", "Yes", "no data")
            If check1 = 1 Then Label272.Text = strData
            strData = iniscreen.GetString("Info", "No", "no data")
            If check1 <> 1 Then Label272.Text = strData
        Else
            If check1 = 1 Then Label272.Text = "Yes"
            If check1 <> 1 Then Label272.Text = "No"
        End If
        Label272.Update()
        ' 654 goes to Label274 by the same rule.
        write("#1" & vbCr & "654" & vbCr)
        check1 = Val(rx)
        If Customlan = 1 Then
            Dim iniscreen As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = iniscreen.GetString("Info", "Yes", "no data")
            If check1 = 1 Then Label274.Text = strData
            strData = iniscreen.GetString("Info", "No", "no data")
            If check1 <> 1 Then Label274.Text = strData
        Else
            If check1 = 1 Then Label274.Text = "Yes"
            If check1 <> 1 Then Label274.Text = "No"
        End If
        Label274.Update()
        ' 656 goes to Label276, the last of the four.
        write("#1" & vbCr & "656" & vbCr)
        check1 = Val(rx)
        If Customlan = 1 Then
            Dim iniscreen As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = iniscreen.GetString("Info", "Yes", "no data")
            If check1 = 1 Then Label276.Text = strData
            strData = iniscreen.GetString("Info", "No", "no data")
            If check1 <> 1 Then Label276.Text = strData
        Else
            If check1 = 1 Then Label276.Text = "Yes"
            If check1 <> 1 Then Label276.Text = "No"
        End If
        Label276.Update()
    End Sub

End Class
