' Sends the doser's dosing schedule over SerialPort1 when Button36 is clicked. Every setting goes
' out through write as "#2", an address and a value, each ended by a carriage return. A global
' flag goes to address 98 first. Then each of the five pumps whose checkbox is ticked is handled
' in order: its amount and dose count, a three-value header at 1670, 1672 and 1674, the "#161"
' command, a pause, and for some dose counts a page of per-dose times. int_time, set by
' convert_time_int, carries the start time between these steps, and RTB1 collects progress text,
' taken from custom.ini when Customlan is 1.
Option Compare Text

Imports System.IO.Ports
Imports VIBlend.Utilities
Imports VIBlend.WinForms.DataGridView
Imports VIBlend.WinForms.Controls
Imports VIBlend.WinForms.ListView
Imports System.Data.SqlDbType
Imports System.Data.SqlClient
Imports System.Security.AccessControl
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports VIBlend.Utilities.Localization


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is sent when the port is closed; the Else branch only reports that a connection is
    ''' needed. ADI, i and int_j are shared by all five pump blocks, so each block resets ADI to its
    ''' own page start before its slot writes.
    ''' </summary>
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        If SerialPort1.IsOpen = True Then
            SerialPort1.DiscardOutBuffer() 'clear out sending buffer
            SerialPort1.DiscardInBuffer() 'clear out incoming buffer

            Dim ADI, i As Integer
            Dim int_j As Integer

            ' Address 98 gets 1 when CheckBox45 is ticked and 0 otherwise. It is sent once, before
            ' any pump, whichever pumps are selected.
            If CheckBox45.Checked = True Then
                write("#2" & vbCr & 98 & vbCr & 1 & vbCr)
            Else
                write("#2" & vbCr & 98 & vbCr & 0 & vbCr)
            End If

            ' With Customlan = 1 the text comes from the Savingdata key in the [Info] section of
            ' custom.ini next to the executable, falling back to "no data". Either way RTB1 is
            ' replaced here, not appended to, so the log starts fresh for each save.
            If Customlan = 1 Then
                Dim iniFile = New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                strData = iniFile.GetString("Info", "Savingdata", "no data")

                RTB1.Text = strData & vbCr
            Else
                RTB1.Text = "Saving data to doser memory... please wait..."
            End If

            'Pump1
            If CheckBox6.Checked = True Then
                Dim pump1_doses_per_day As Integer
                ' Maps the list position to a dose count: positions 0-8 give 1, 2, 4, 6, 12, 24,
                ' 5, 144 and 11. With nothing selected (SelectedIndex -1) no case matches and the
                ' count stays 0. That 0 is still sent, and it matches none of the slot cases
                ' below.
                Select Case ComboBox8.SelectedIndex
                    Case 0
                        pump1_doses_per_day = 1
                    Case 1
                        pump1_doses_per_day = 2
                    Case 2
                        pump1_doses_per_day = 4
                    Case 3
                        pump1_doses_per_day = 6
                    Case 4
                        pump1_doses_per_day = 12
                    Case 5
                        pump1_doses_per_day = 24
                    Case 6
                        pump1_doses_per_day = 5
                    Case 7
                        pump1_doses_per_day = 144
                    Case 8
                        pump1_doses_per_day = 11
                End Select
                ' Address 160 holds pump 1's dose count; pumps 2 to 5 use 162, 164, 166 and 168.
                write("#2" & vbCr & 160 & vbCr & pump1_doses_per_day & vbCr)
                ' Sets int_time from the start-time picker; the value written at 1674 below is
                ' whatever this call leaves in int_time.
                convert_time_int(DateTimePicker8.Text)
                ' Pump 1's amount is scaled by 10, while pumps 2-5 use 100. CInt rounds half to
                ' even, so 1.25 becomes 12.5 and is sent as 12, while 1.35 becomes 13.5 and is
                ' sent as 14.
                write("#2" & vbCr & 150 & vbCr & CInt(NumericUpDown2.Value * 10) & vbCr)


                ' Index 0 sends 1 and index 1 sends 0 to address 580 (pumps 2-5 use 582-588). Any
                ' other index sends nothing, so the doser keeps its previous value.
                Select Case ComboBox33.SelectedIndex
                    Case 0
                        write("#2" & vbCr & "580" & vbCr & 1 & vbCr)
                    Case 1
                        write("#2" & vbCr & "580" & vbCr & 0 & vbCr)
                End Select


                ' The header gives the page start (200 for pump 1, then 250, 300, 350 and 400),
                ' the dose count and the start time. All three are sent before "#161", so they are
                ' in place when that command runs.
                write("#2" & vbCr & 1670 & vbCr & 200 & vbCr) 'command for save to Doser memory
                write("#2" & vbCr & 1672 & vbCr & pump1_doses_per_day & vbCr) 'adjust to doser memory
                write("#2" & vbCr & 1674 & vbCr & int_time & vbCr) 'adjust to doser memory

                write("#161" & vbCr) 'save data to doser memory
                ' Blocks for 2000 (in pause's units) between "#161" and the slot writes, so no
                ' further command follows it immediately.
                pause(2000)

                'pump1 data page ->200-248
                ADI = 200 'start address for saving

                ' Only counts 5, 11 and 144 get explicit slot times from this code. For 1, 2, 4,
                ' 6, 12, 24 or 0, nothing is written to the page beyond the header.
                Select Case pump1_doses_per_day
                    Case 5
                        convert_time_int(DateTimePicker8.Text)
                        ' RichTextBox6 lists the times as they are sent, starting with the first
                        ' slot.
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        ' Adds four more slots, each 60 after the last, so count 5 fills addresses
                        ' 200 to 208. Subtracting 1440 keeps every value below 1440: a start of
                        ' 1380 gives 1440, which wraps to 0, followed by 60, 120 and 180.
                        For int_j = 1 To 4
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        ' Update repaints the box immediately. This handler blocks the UI thread,
                        ' so without it the box would not redraw until the handler returns.
                        RichTextBox6.Update()

                        ' Steps past the last time written, so filling starts at the next free
                        ' slot. Addresses 210 through 248 get 1500, twenty slots, completing the
                        ' 25-slot page.
                        ADI = ADI + 2
                        For i = ADI To 248 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                    ' Count 144 writes 24 times, one start plus 23 steps of 60, to addresses 200
                    ' through 246. The fill loop then sets only 248.
                    Case 144
                        convert_time_int(DateTimePicker8.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 23
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()

                        ADI = ADI + 2
                        For i = ADI To 248 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                    ' Count 11 writes times to 200 through 220 (one start plus ten steps), then
                    ' fills 222 through 248 with 1500.
                    Case 11
                        convert_time_int(DateTimePicker8.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 10
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()

                        ADI = ADI + 2
                        For i = ADI To 248 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                End Select

                ' The displayed times are cleared before moving on. The checkbox is unticked so
                ' that a later click does not resend this pump unless it is ticked again.
                RichTextBox6.Clear()
                RTB1.Text = RTB1.Text & vbCr & "Pump #1 configured..."
                CheckBox6.Checked = False
                CheckBox6.Update()
            End If

            'Pump 2 page 250-298
            If CheckBox8.Checked = True Then
                ' Pumps 2 to 5 send their amount first, at 152, 154, 156 and 158, each scaled by
                ' 100; for example, 0.5 is sent as 50.
                write("#2" & vbCr & "152" & vbCr & CInt(NumericUpDown3.Value * 100) & vbCr)
                Dim pump2_doses_per_day As Integer
                ' Pumps 2-5 offer eight positions, giving 1, 2, 4, 6, 12, 24, 5 and 11, without
                ' pump 1's 144. A missing selection leaves the count at 0.
                Select Case ComboBox9.SelectedIndex
                    Case 0
                        pump2_doses_per_day = 1
                    Case 1
                        pump2_doses_per_day = 2
                    Case 2
                        pump2_doses_per_day = 4
                    Case 3
                        pump2_doses_per_day = 6
                    Case 4
                        pump2_doses_per_day = 12
                    Case 5
                        pump2_doses_per_day = 24
                    Case 6
                        pump2_doses_per_day = 5
                    Case 7
                        pump2_doses_per_day = 11
                End Select
                write("#2" & vbCr & "162" & vbCr & pump2_doses_per_day & vbCr)
                convert_time_int(DateTimePicker9.Text)
                Select Case ComboBox34.SelectedIndex
                    Case 0
                        write("#2" & vbCr & "582" & vbCr & 1 & vbCr)
                    Case 1
                        write("#2" & vbCr & "582" & vbCr & 0 & vbCr)
                End Select

                ' Pump 2's page starts at 250. Count 5 puts times at 250-258 and 1500 at 260-298;
                ' count 11 puts times at 250-270 and 1500 at 272-298.
                write("#2" & vbCr & 1670 & vbCr & 250 & vbCr) 'command for save to Doser memory
                write("#2" & vbCr & 1672 & vbCr & pump2_doses_per_day & vbCr) 'adjust to doser memory
                write("#2" & vbCr & 1674 & vbCr & int_time & vbCr) 'adjust to doser memory

                write("#161" & vbCr) 'save data to doser memory
                pause(2000)

                'pump2 data page -> 250-298
                ADI = 250

                ' Same slot pattern as pump 1, with the page shifted by 50; the fill loop stops at
                ' 298, the last slot of this page.
                Select Case pump2_doses_per_day
                    Case 5
                        convert_time_int(DateTimePicker9.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 4
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()
                        ADI = ADI + 2
                        For i = ADI To 298 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                    Case 11
                        convert_time_int(DateTimePicker9.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 10
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()
                        ADI = ADI + 2
                        For i = ADI To 298 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                End Select
                RichTextBox6.Clear()
                ' Adds a further wait of 1000 after pump 2's page, before its status line is
                ' written.
                pause(1000)
                ' When Customlan is 1, the status lines for pumps 2 to 5 come from the keys
                ' Pump2configured to Pump5configured and are appended to the log.
                If Customlan = 1 Then
                    Dim iniFile = New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                    strData = iniFile.GetString("Info", "Pump2configured", "no data")

                    RTB1.Text = RTB1.Text & vbCr & strData & vbCr
                Else
                    RTB1.Text = RTB1.Text & vbCr & "Pump #2 configured..."
                End If

                CheckBox8.Checked = False
                CheckBox8.Update()
            End If

            'Pump3
            If CheckBox38.Checked = True Then
                'Pump3 page 300-348
                write("#2" & vbCr & "154" & vbCr & CInt(NumericUpDown7.Value * 100) & vbCr)
                Dim pump3_doses_per_day As Integer
                Select Case ComboBox10.SelectedIndex
                    Case 0
                        pump3_doses_per_day = 1
                    Case 1
                        pump3_doses_per_day = 2
                    Case 2
                        pump3_doses_per_day = 4
                    Case 3
                        pump3_doses_per_day = 6
                    Case 4
                        pump3_doses_per_day = 12
                    Case 5
                        pump3_doses_per_day = 24
                    Case 6
                        pump3_doses_per_day = 5
                    Case 7
                        pump3_doses_per_day = 11
                End Select
                write("#2" & vbCr & "164" & vbCr & pump3_doses_per_day & vbCr)
                convert_time_int(DateTimePicker12.Text)
                Select Case ComboBox35.SelectedIndex
                    Case 0
                        write("#2" & vbCr & "584" & vbCr & 1 & vbCr)
                    Case 1
                        write("#2" & vbCr & "584" & vbCr & 0 & vbCr)
                End Select

                ' Pump 3's page is 300-348. Count 5 gives times at 300-308 and fill at 310-348;
                ' count 11 gives times at 300-320 and fill at 322-348.
                write("#2" & vbCr & 1670 & vbCr & 300 & vbCr) 'command for save to Doser memory
                write("#2" & vbCr & 1672 & vbCr & pump3_doses_per_day & vbCr) 'adjust to doser memory
                write("#2" & vbCr & 1674 & vbCr & int_time & vbCr) 'adjust to doser memory

                write("#161" & vbCr) 'save data to doser memory
                pause(2000)

                'pump3 data page -> 300-348
                ADI = 300

                Select Case pump3_doses_per_day
                    Case 5
                        convert_time_int(DateTimePicker12.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 4
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()
                        ADI = ADI + 2
                        For i = ADI To 348 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                    Case 11
                        convert_time_int(DateTimePicker12.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 10
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()
                        ADI = ADI + 2
                        For i = ADI To 348 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                End Select
                RichTextBox6.Clear()
                If Customlan = 1 Then
                    Dim iniFile = New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                    strData = iniFile.GetString("Info", "Pump3configured", "no data")

                    RTB1.Text = RTB1.Text & vbCr & strData & vbCr
                Else
                    RTB1.Text = RTB1.Text & vbCr & "Pump #3 configured..."
                End If
                ' Unticking the box means a repeated click resends only the pumps still ticked.
                CheckBox38.Checked = False
                CheckBox38.Update()
            End If

            'Pump4 page 350-398
            If CheckBox39.Checked = True Then
                write("#2" & vbCr & "156" & vbCr & CInt(NumericUpDown23.Value * 100) & vbCr)
                Dim pump4_doses_per_day As Integer
                Select Case ComboBox11.SelectedIndex
                    Case 0
                        pump4_doses_per_day = 1
                    Case 1
                        pump4_doses_per_day = 2
                    Case 2
                        pump4_doses_per_day = 4
                    Case 3
                        pump4_doses_per_day = 6
                    Case 4
                        pump4_doses_per_day = 12
                    Case 5
                        pump4_doses_per_day = 24
                    Case 6
                        pump4_doses_per_day = 5
                    Case 7
                        pump4_doses_per_day = 11
                End Select
                write("#2" & vbCr & "166" & vbCr & pump4_doses_per_day & vbCr)
                Select Case ComboBox36.SelectedIndex
                    Case 0
                        write("#2" & vbCr & "586" & vbCr & 1 & vbCr)
                    Case 1
                        write("#2" & vbCr & "586" & vbCr & 0 & vbCr)
                End Select

                ' For pumps 4 and 5 the start time is read after the 586/588 write rather than
                ' before. It must still come before the header, because int_time is shared and
                ' would otherwise still hold the previous pump's time when 1674 is sent.
                convert_time_int(DateTimePicker13.Text)
                ' Pump 4's page is 350-398. Count 5 writes times to 350-358 and 1500 to 360-398;
                ' count 11 writes times to 350-370 and 1500 to 372-398.
                write("#2" & vbCr & 1670 & vbCr & 350 & vbCr) 'command for save to Doser memory
                write("#2" & vbCr & 1672 & vbCr & pump4_doses_per_day & vbCr) 'adjust to doser memory
                write("#2" & vbCr & 1674 & vbCr & int_time & vbCr) 'adjust to doser memory

                write("#161" & vbCr) 'save data to doser memory
                pause(2000)

                'pump4 data page -> 350-398
                ADI = 350

                Select Case pump4_doses_per_day
                    Case 5
                        convert_time_int(DateTimePicker13.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 4
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()
                        ADI = ADI + 2
                        For i = ADI To 398 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                    Case 11
                        convert_time_int(DateTimePicker13.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 10
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()
                        ADI = ADI + 2
                        For i = ADI To 398 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                End Select
                RichTextBox6.Clear()
                If Customlan = 1 Then
                    Dim iniFile = New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                    strData = iniFile.GetString("Info", "Pump4configured", "no data")

                    RTB1.Text = RTB1.Text & vbCr & strData & vbCr
                Else
                    RTB1.Text = RTB1.Text & vbCr & "Pump #4 configured..."
                End If
                CheckBox39.Checked = False
                CheckBox39.Update()
            End If


            'Pump #5
            If CheckBox40.Checked = True Then
                write("#2" & vbCr & "158" & vbCr & CInt(NumericUpDown24.Value * 100) & vbCr)
                Dim pump5_doses_per_day As Integer
                Select Case ComboBox12.SelectedIndex
                    Case 0
                        pump5_doses_per_day = 1
                    Case 1
                        pump5_doses_per_day = 2
                    Case 2
                        pump5_doses_per_day = 4
                    Case 3
                        pump5_doses_per_day = 6
                    Case 4
                        pump5_doses_per_day = 12
                    Case 5
                        pump5_doses_per_day = 24
                    Case 6
                        pump5_doses_per_day = 5
                    Case 7
                        pump5_doses_per_day = 11
                End Select
                write("#2" & vbCr & "168" & vbCr & pump5_doses_per_day & vbCr)

                Select Case ComboBox37.SelectedIndex
                    Case 0
                        write("#2" & vbCr & "588" & vbCr & 1 & vbCr)
                    Case 1
                        write("#2" & vbCr & "588" & vbCr & 0 & vbCr)
                End Select

                convert_time_int(DateTimePicker24.Text)
                ' Pump 5's page is 400-448. Count 5 writes times to 400-408 and fills 410-448;
                ' count 11 writes times to 400-420 and fills 422-448.
                write("#2" & vbCr & 1670 & vbCr & 400 & vbCr) 'command for save to Doser memory
                write("#2" & vbCr & 1672 & vbCr & pump5_doses_per_day & vbCr) 'adjust to doser memory
                write("#2" & vbCr & 1674 & vbCr & int_time & vbCr) 'adjust to doser memory

                write("#161" & vbCr) 'save data to doser memory
                pause(2000)

                'pump5 data page -> 400-448
                ADI = 400

                ' The last fill loop ends at 448, the final slot of pump 5's page. RichTextBox6 is
                ' not cleared for this pump, so its times stay visible after the save.
                Select Case pump5_doses_per_day
                    Case 5
                        convert_time_int(DateTimePicker24.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 4
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()
                        ADI = ADI + 2
                        For i = ADI To 448 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                    Case 11
                        convert_time_int(DateTimePicker24.Text)
                        RichTextBox6.Text = int_time
                        'Save to doser
                        write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        For int_j = 1 To 10
                            int_time = int_time + 60
                            If int_time >= 1440 Then
                                int_time = int_time - 1440
                            End If
                            RichTextBox6.Text = RichTextBox6.Text & "," & int_time
                            ADI = ADI + 2
                            write("#2" & vbCr & ADI & vbCr & int_time & vbCr)
                        Next
                        RichTextBox6.Update()
                        ADI = ADI + 2
                        For i = ADI To 448 Step 2
                            write("#2" & vbCr & i & vbCr & 1500 & vbCr)
                        Next
                End Select
                If Customlan = 1 Then
                    Dim iniFile = New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                    strData = iniFile.GetString("Info", "Pump5configured", "no data")

                    RTB1.Text = RTB1.Text & vbCr & strData & vbCr
                Else
                    RTB1.Text = RTB1.Text & vbCr & "Pump #5 configured..."
                End If
                ' As with the other pumps, the tick is removed and repainted at once so the user
                ' sees which pumps are done.
                CheckBox40.Checked = False
                CheckBox40.Update()
            End If
            ' This final message is appended after all ticked pumps, even when none was ticked. No
            ' reply is read from the port in this handler, so the message only means the sequence
            ' of writes finished.
            If Customlan = 1 Then
                Dim iniFile = New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                strData = iniFile.GetString("Info", "Datasaved", "no data")

                RTB1.Text = RTB1.Text & vbCr & strData & vbCr
            Else
                RTB1.Text = RTB1.Text & vbCr & "Data saved... Doser ready to use..."
            End If
        Else
            ' With the port closed nothing is sent. The localized message is appended to RTB1,
            ' while the default text replaces its contents.
            If Customlan = 1 Then
                Dim iniFile = New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                strData = iniFile.GetString("Info", "Connectfirst", "no data")

                RTB1.Text = RTB1.Text & vbCr & strData & vbCr
            Else
                RTB1.Text = "Connect first!"
            End If
        End If

    End Sub
End Class
