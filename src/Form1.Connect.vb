' Handles the connect button. It calls connect(), sends #91 and branches on the reply held in rx;
' Option Compare Text makes the "doser" and "Err" tests case-insensitive. On a "doser" reply it
' takes the #88 reply as the firmware revision. It then runs a long fixed sequence of write
' requests, reading rx straight after each one and copying the reply into a form control, with
' unit conversions and code mappings on the way. Several addresses are read more than once, and
' the later read overwrites what the earlier one set. A "#2" request for 1660 with value 1 comes
' before the reads, and the same request with value 0 comes after them and again in err1.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Text

Imports System.Net.Mail
Imports System.IO
Imports System.Threading.Thread
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports VIBlend.Utilities
Imports VIBlend.WinForms.DataGridView
Imports VIBlend.WinForms.Controls
Imports System.Drawing.Printing
Imports System.Drawing.Text


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The On Error statement below sends every runtime error in this handler to err1. That
    ''' includes a reply outside a control's allowed range.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'DIRECTORY
        On Error GoTo err1
        ' language.ini only picks the first progress message. A value whose Val is 1 selects the
        ' custom.ini text; anything else, including the "no data" default (which Val reads as 0),
        ' selects the English text. Later messages test Customlan instead.
        Dim file As New IniFile(My.Application.Info.DirectoryPath & "\language.ini")
        Dim stringload As String = file.GetString("Settings", "language", "no data")
        Dim readstring As String
        Dim awc_dosing As Byte

        ' var2 and var3 are Strings, so numeric replies are held as text and converted back
        ' implicitly when divided, compared or formatted.
        Dim var2, var3 As String
        Dim tmp_value, tmp_value2, fanspeed, channel As Integer
        'Custom-Dim
        If Val(stringload) = 1 Then
            Dim file2 As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            readstring = file2.GetString("Info", "Attemptingtoconnect", "no data")
            ' Chr(13) serves as the line break. Each append rebuilds RTB1's whole text from its
            ' previous contents.
            RTB1.Text = RTB1.Text & readstring & Chr(13)
            ' Refresh and Update force an immediate repaint. This handler keeps the UI thread busy
            ' until it returns, so without these calls the progress text and control values would
            ' only appear once it finished.
            RTB1.Refresh()
        Else
            RTB1.Text = RTB1.Text & "Attempting to connect Kore 5th. Please wait..." & Chr(13)
            RTB1.Refresh()
        End If

        ' Order matters: connect, a pause, then #91. The rx test right after decides the branch,
        ' so the code relies on rx already holding the #91 reply when write returns.
        connect()
        pause(20)
        write("#91" & Chr(13))
        ' Because of Option Compare Text, replies such as "Doser" or "DOSER" also take this
        ' branch.
        If rx = "doser" Then
            pause(50)
            ' The reply to #88 is treated as the firmware revision. It is stored through Val into
            ' frmver and shown unchanged in the status bar just below.
            write("#88" & Chr(13))
            If Customlan = 1 Then
                Dim file3 As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                readstring = file3.GetString("Info", "Connectionsuccesfull", "no data")
                RTB1.Text = RTB1.Text & readstring & Chr(13) & Chr(13)
                RTB1.Refresh()
            Else
                RTB1.Text = RTB1.Text & "Attempting to connect the doser has been completed successfully. Refreshing the settings in progress.Please wait .." & Chr(13)
                RTB1.Refresh()
            End If

            ' Val reads only the leading number, so a reply such as "5.2b" gives 5.2 and a
            ' non-numeric reply gives 0.
            frmver = Val(rx)
            If Customlan = 1 Then
                Dim file3 As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                readstring = file3.GetString("Info", "Firmwarerevision", "no data")
                ToolStripStatusLabel3.Text = readstring & rx
            Else
                ToolStripStatusLabel3.Text = " Firmware revision:" & rx
            End If
            RTB1.Refresh()

            pause(5)



            ' Sent with value 1 before any setting is read. The same request with value 0 follows
            ' the last read and also runs in err1, but not on the "Err" or unsupported-reply
            ' paths.
            write("#2" & Chr(13) & 1660 & Chr(13) & 1 & Chr(13)) '1660 INFO
            pause(5)

            ' Every setting read below follows this pattern: "#1", CR, address, CR is written and
            ' rx is read at once. Here replies 0 and 1 pick ComboBox44's entry, and any other
            ' reply leaves the current selection unchanged.
            write("#1" & Chr(13) & 1758 & Chr(13))
            var2 = Val(rx)
            Select Case var2

                Case 0
                    ComboBox44.SelectedIndex = 0
                Case 1
                    ComboBox44.SelectedIndex = 1

            End Select


            ' Address 560 sets ComboBox31. Its SelectedIndex later chooses between the Celsius and
            ' Fahrenheit branches for the temperature labels and for addresses 546 and 548, so
            ' this read must stay ahead of both.
            write("#1" & Chr(13) & 560 & Chr(13))
            Select Case CInt(Val(rx))

                Case 0
                    ComboBox31.SelectedIndex = 0
                    ComboBox31.Update()

                Case 1
                    ComboBox31.SelectedIndex = 1
                    ComboBox31.Update()

            End Select


            write("#1" & Chr(13) & 590 & Chr(13))

            Select Case CInt(Val(rx))

                Case 0
                    ComboBox41.SelectedIndex = 0

                    ComboBox41.Update()

                Case 1
                    ComboBox41.SelectedIndex = 1
                    ComboBox41.Update()

            End Select


            ' When address 70 returns 1, CheckBox51 is checked and CheckBox39 and CheckBox40,
            ' which later take the liquid4 and liquid5 names, are disabled. The Else branch only
            ' clears CheckBox51.
            write("#1" & Chr(13) & 70 & Chr(13))
            ' awc_dosing is a Byte. A reply below 0 or above 255 overflows on assignment and jumps
            ' to err1.
            awc_dosing = Val(rx)
            If awc_dosing = 1 Then
                CheckBox51.Checked = True


                CheckBox39.Enabled = False
                CheckBox39.Update()
                CheckBox40.Enabled = False
                CheckBox40.Update()
            Else
                CheckBox51.Checked = False
            End If
            CheckBox51.Update()
            ' Button112 and Button113 are enabled only once every read up to here has gone
            ' through. An error earlier jumps to err1 and leaves them as they were.
            Button112.Enabled = True
            Button112.Update()
            Button113.Enabled = True
            Button113.Update()


            ' The temperature block runs only while SerialPort1 is open. Otherwise no #4, #28 or
            ' #29 request is sent, and Labels 42, 28 and 87 keep their old text.
            If SerialPort1.IsOpen = True Then
                '-------------------------------TEMP--------------------------------------------------------
                write("#4" & Chr(13))
                ' Readings arrive in tenths of a degree, and Decimal keeps the division exact. For
                ' example, a reply of 255 becomes 25.5 and shows as 25.5ºC.
                Dim tmp_direkt As Decimal = Val(rx)



                Select Case ComboBox31.SelectedIndex
                    Case 0
                        tmp_direkt = tmp_direkt / 10
                        ' A reading of 90ºC or more shows N/A. Exit Select then skips the highest
                        ' and lowest reads, so Label28 and Label87 keep whatever text they had.
                        If tmp_direkt < 90 Then
                            Label42.Text = tmp_direkt & "ºC"
                            Label42.Update()
                        Else
                            Label42.Text = "N/A"
                            Label42.Update()
                            Exit Select
                        End If


                        'highest temperature
                        write("#28" & Chr(13))
                        Dim tmp_highest As Decimal = Val(rx)
                        ' The highest and lowest readings use the same tenths scale (312 gives
                        ' 31.2ºC). They are not checked against the 90ºC limit.
                        tmp_highest = tmp_highest / 10

                        Label28.Text = tmp_highest & "ºC"
                        Label42.Refresh()
                        Label28.Update()

                        'lowest temperature
                        write("#29" & Chr(13))
                        Dim tmp_lowest As Decimal = Val(rx)
                        tmp_lowest = tmp_lowest / 10
                        Label87.Text = tmp_lowest & "ºC"
                        Label87.Refresh()
                        Label87.Update()

                        Label42.Update()


                    Case 1
                        ' Converts tenths of a degree Celsius to Fahrenheit in four steps. A reply
                        ' of 255 becomes 25.5, then 229.5, then 45.9, then 77.9, shown as 77.9ºF.
                        tmp_direkt = tmp_direkt / 10
                        tmp_direkt = tmp_direkt * 9
                        tmp_direkt = tmp_direkt / 5
                        tmp_direkt = tmp_direkt + 32
                        ' The 90ºC limit is tested after conversion, as 194ºF, so any reading of
                        ' 194ºF or more shows N/A. Unlike the Celsius Case, the #28 and #29 reads
                        ' still run.
                        If tmp_direkt < 90 * 9 / 5 + 32 Then

                            Label42.Text = FormatNumber(tmp_direkt, 1)
                            Label42.Text = Label42.Text & "ºF"
                        Else


                            Label42.Text = "N/A"
                        End If


                        'highest temperature
                        write("#28" & Chr(13))
                        Dim tmp_highest As Decimal = Val(rx)
                        tmp_highest = tmp_highest / 10
                        tmp_highest = tmp_highest * 9
                        tmp_highest = tmp_highest / 5
                        tmp_highest = tmp_highest + 32
                        ' A reply of 312 becomes 31.2, 280.8, 56.16 and then 88.16, which
                        ' FormatNumber rounds to one place and shows as 88.2ºF.
                        Label28.Text = FormatNumber(tmp_highest, 1)
                        Label28.Text = Label28.Text & "ºF"
                        Label28.Update()

                        'lowest temperature
                        write("#29" & Chr(13))
                        Dim tmp_lowest As Decimal = Val(rx)
                        tmp_lowest = tmp_lowest / 10
                        tmp_lowest = tmp_lowest * 9
                        tmp_lowest = tmp_lowest / 5
                        tmp_lowest = tmp_lowest + 32
                        Label87.Text = FormatNumber(tmp_lowest, 1)
                        Label87.Text = Label87.Text & "ºF"
                        Label87.Refresh()
                        Label87.Update()


                        Label42.Update()
                End Select


            End If


            ' Addresses 110, 112, 114, 116 and 118 map to ComboBox15 through ComboBox19. A reply
            ' of 60 selects entry 0, 150 selects entry 1 and 255 selects entry 2; any other reply
            ' leaves the selection unchanged. The same addresses are read again further down,
            ' matching 70 where this pass matches 60.
            write("#1" & Chr(13) & 110 & Chr(13))
            fanspeed = Val(rx)
            Select Case fanspeed

                Case 60
                    ComboBox15.SelectedIndex = 0

                Case 150
                    ComboBox15.SelectedIndex = 1

                Case 255
                    ComboBox15.SelectedIndex = 2

            End Select
            ComboBox15.Update()

            write("#1" & Chr(13) & 128 & Chr(13))
            fanspeed = Val(rx)
            ' A NumericUpDown throws when Value falls outside its Minimum and Maximum, so an
            ' out-of-range reply jumps to err1. Address 128 is read twice more below into this
            ' control, so only the last reply stays visible.
            NumericUpDown25.Value = fanspeed
            NumericUpDown25.Update()


            write("#1" & Chr(13) & 112 & Chr(13))
            fanspeed = Val(rx)
            Select Case fanspeed

                Case 60
                    ComboBox16.SelectedIndex = 0

                Case 150
                    ComboBox16.SelectedIndex = 1

                Case 255
                    ComboBox16.SelectedIndex = 2

            End Select
            ComboBox16.Update()

            write("#1" & Chr(13) & 114 & Chr(13))
            fanspeed = Val(rx)
            Select Case fanspeed

                Case 60
                    ComboBox17.SelectedIndex = 0

                Case 150
                    ComboBox17.SelectedIndex = 1

                Case 255
                    ComboBox17.SelectedIndex = 2

            End Select
            ComboBox17.Update()


            'output light 4
            write("#1" & Chr(13) & 576 & Chr(13))
            ' Only a reply of exactly 1 checks the box; 0 or any other value clears it. Every
            ' single-flag read below uses the same rule.
            channel = Val(rx)
            If channel = 1 Then
                CheckBox52.Checked = True
            Else
                CheckBox52.Checked = False
            End If
            CheckBox52.Update()

            'output light 1
            write("#1" & Chr(13) & 544 & Chr(13))
            channel = Val(rx)
            If channel = 1 Then
                CheckBox49.Checked = True
            Else
                CheckBox49.Checked = False
            End If
            CheckBox49.Update()

            'output light2

            write("#1" & Chr(13) & 116 & Chr(13))
            fanspeed = Val(rx)
            Select Case fanspeed

                Case 60
                    ComboBox18.SelectedIndex = 0

                Case 150
                    ComboBox18.SelectedIndex = 1

                Case 255
                    ComboBox18.SelectedIndex = 2

            End Select
            ComboBox18.Update()

            write("#1" & Chr(13) & 118 & Chr(13))
            fanspeed = Val(rx)
            Select Case fanspeed

                Case 60
                    ComboBox19.SelectedIndex = 0

                Case 150
                    ComboBox19.SelectedIndex = 1

                Case 255
                    ComboBox19.SelectedIndex = 2

            End Select
            ComboBox19.Update()


            'skimmer power
            write("#1" & Chr(13) & 540 & Chr(13))
            ' Address 540 is read again near the end and written into NumericUpDown28 a second
            ' time, so that later reply is the one that remains.
            NumericUpDown28.Value = Val(rx)


            'reactor flow
            write("#1" & Chr(13) & 1650 & Chr(13))
            ' The flow value decides which settings file supplies the liquid names in the block
            ' below, so this read must stay ahead of it.
            NumericUpDown42.Value = Val(rx)
            NumericUpDown42.Refresh()


            ' A flow value of 0 reads names from MIREREX.ini, any other value from MIREREX2.ini.
            ' Both branches fill the same controls from the same keys.
            If NumericUpDown42.Value = 0 Then
                Dim file2 As New IniFile(My.Application.Info.DirectoryPath & "\MIREREX.ini")
                readstring = file2.GetString("Settings", "Enable_tcrit", "no data")
                ' Val of the default "no data" is 0, so a missing Enable_tcrit key sets
                ' enable_tcrit to 0.
                enable_tcrit = Val(readstring)
                '2-liquid1
                readstring = file2.GetString("Settings", "liquid1", "no data")
                ' A missing key yields the literal default "no data", which then appears as the
                ' caption and label text for that liquid.
                Label159.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                ' The name becomes the check box caption and the labels' text. TextBox12 is
                ' reused as a staging field and ends holding the liquid5 name.
                CheckBox6.Text = TextBox12.Text
                CheckBox6.Update()
                Label247.Text = TextBox12.Text
                Label247.Update()
                Label311.Text = TextBox12.Text
                Label311.Update()
                Label159.Text = TextBox12.Text
                Label159.Update()
                Label288.Text = TextBox12.Text
                Label288.Update()
                '3-liquid2
                readstring = file2.GetString("Settings", "liquid2", "no data")
                ' Each liquid fills one check box and a fixed set of labels. Here liquid2 goes to
                ' CheckBox8 and Labels 160, 246, 291 and 312.
                Label160.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                CheckBox8.Text = TextBox12.Text
                CheckBox8.Update()
                Label312.Text = TextBox12.Text
                Label312.Update()
                Label246.Text = TextBox12.Text
                Label246.Update()
                Label160.Text = TextBox12.Text
                Label160.Update()
                Label291.Text = TextBox12.Text
                Label291.Update()
                '4-liquid3
                readstring = file2.GetString("Settings", "liquid3", "no data")
                Label161.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                CheckBox38.Text = TextBox12.Text
                CheckBox38.Update()
                Label313.Text = TextBox12.Text
                Label313.Update()
                Label245.Text = TextBox12.Text
                Label245.Update()
                Label161.Text = TextBox12.Text
                Label161.Update()
                Label287.Text = TextBox12.Text
                Label287.Update()
                '5-liquid4
                readstring = file2.GetString("Settings", "liquid4", "no data")
                Label162.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                CheckBox39.Text = TextBox12.Text
                CheckBox39.Update()
                Label314.Text = TextBox12.Text
                Label314.Update()
                Label244.Text = TextBox12.Text
                Label244.Update()
                Label162.Text = TextBox12.Text
                Label162.Update()
                Label289.Text = TextBox12.Text
                Label289.Update()
                '6-liquid5
                readstring = file2.GetString("Settings", "liquid5", "no data")
                Label163.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                CheckBox40.Text = TextBox12.Text
                CheckBox40.Update()
                Label315.Text = TextBox12.Text
                Label315.Update()
                Label243.Text = TextBox12.Text
                Label243.Update()
                Label163.Text = TextBox12.Text
                Label163.Update()
                Label290.Text = TextBox12.Text
                Label290.Update()

            Else
                ' This branch runs the same sequence as the one above, only against MIREREX2.ini.
                ' Any change to which control shows which liquid has to be made in both branches
                ' to keep them matching.
                Dim file2 As New IniFile(My.Application.Info.DirectoryPath & "\MIREREX2.ini")
                readstring = file2.GetString("Settings", "Enable_tcrit", "no data")
                enable_tcrit = Val(readstring)
                '2-liquid1
                readstring = file2.GetString("Settings", "liquid1", "no data")
                Label159.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                CheckBox6.Text = TextBox12.Text
                CheckBox6.Update()
                Label247.Text = TextBox12.Text
                Label247.Update()
                Label311.Text = TextBox12.Text
                Label311.Update()
                Label159.Text = TextBox12.Text
                Label159.Update()
                Label288.Text = TextBox12.Text
                Label288.Update()
                '3-liquid2
                readstring = file2.GetString("Settings", "liquid2", "no data")
                Label160.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                CheckBox8.Text = TextBox12.Text
                CheckBox8.Update()
                Label312.Text = TextBox12.Text
                Label312.Update()
                Label246.Text = TextBox12.Text
                Label246.Update()
                Label160.Text = TextBox12.Text
                Label160.Update()
                Label291.Text = TextBox12.Text
                Label291.Update()
                '4-liquid3
                readstring = file2.GetString("Settings", "liquid3", "no data")
                Label161.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                CheckBox38.Text = TextBox12.Text
                CheckBox38.Update()
                Label313.Text = TextBox12.Text
                Label313.Update()
                Label245.Text = TextBox12.Text
                Label245.Update()
                Label161.Text = TextBox12.Text
                Label161.Update()
                Label287.Text = TextBox12.Text
                Label287.Update()
                '5-liquid4
                readstring = file2.GetString("Settings", "liquid4", "no data")
                Label162.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                CheckBox39.Text = TextBox12.Text
                CheckBox39.Update()
                Label314.Text = TextBox12.Text
                Label314.Update()
                Label244.Text = TextBox12.Text
                Label244.Update()
                Label162.Text = TextBox12.Text
                Label162.Update()
                Label289.Text = TextBox12.Text
                Label289.Update()
                '6-liquid5
                readstring = file2.GetString("Settings", "liquid5", "no data")
                Label163.Text = readstring
                TextBox12.Text = readstring
                TextBox12.Update()
                CheckBox40.Text = TextBox12.Text
                CheckBox40.Update()
                Label315.Text = TextBox12.Text
                Label315.Update()
                Label243.Text = TextBox12.Text
                Label243.Update()
                Label163.Text = TextBox12.Text
                Label163.Update()
                Label290.Text = TextBox12.Text
                Label290.Update()

            End If

            'pump 1 dosing head angle
            'PUMP1
            write("#1" & Chr(13) & 1720 & Chr(13))
            ' raw_amount, dosed_amount and tx are Strings, so each number is held as text. For
            ' example, a reply of 1250 is stored as "1250", divided to 12.5, stored as "12.5" and
            ' shown as 12.5.
            Dim raw_amount, dosed_amount, tx As String
            raw_amount = Val(rx)

            dosed_amount = (raw_amount / 100)
            ' A negative result is replaced by "0"; the comparison converts the text back to a
            ' number first.
            If dosed_amount < 0 Then dosed_amount = 0
            ' Each pump needs two separate reads. Amounts step by 2 from address 1720 and on/off
            ' flags step by 2 from address 580. A flag of 1 shows the amount; any other flag shows
            ' OFF.
            write("#1" & Chr(13) & 580 & Chr(13))
            tx = Val(rx)
            If tx = 1 Then
                Label283.Text = dosed_amount
                Label283.Update()
            Else
                Label283.Text = "OFF"
                Label283.Update()
            End If


            'PUMP2
            write("#1" & Chr(13) & 1722 & Chr(13))
            raw_amount = Val(rx)

            dosed_amount = (raw_amount / 100)

            If dosed_amount < 0 Then dosed_amount = 0
            write("#1" & Chr(13) & 582 & Chr(13))
            tx = Val(rx)
            If tx = 1 Then
                Label286.Text = dosed_amount
                Label286.Update()
            Else
                Label286.Text = "OFF"
                Label286.Update()
            End If

            'PUMP3
            write("#1" & Chr(13) & 1724 & Chr(13))
            raw_amount = Val(rx)

            dosed_amount = (raw_amount / 100)

            If dosed_amount < 0 Then dosed_amount = 0
            write("#1" & Chr(13) & 584 & Chr(13))
            tx = Val(rx)
            If tx = 1 Then
                Label282.Text = dosed_amount
                Label282.Update()
            Else
                Label282.Text = "OFF"
                Label282.Update()

            End If

            'PUMP4
            write("#1" & Chr(13) & 1726 & Chr(13))
            raw_amount = Val(rx)

            dosed_amount = (raw_amount / 100)

            If dosed_amount < 0 Then dosed_amount = 0
            write("#1" & Chr(13) & 586 & Chr(13))
            tx = Val(rx)
            If tx = 1 Then
                Label284.Text = dosed_amount
                Label284.Update()
            Else
                Label284.Text = "OFF"
                Label284.Update()

            End If

            'PUMP5
            write("#1" & Chr(13) & 1728 & Chr(13))
            raw_amount = Val(rx)

            dosed_amount = (raw_amount / 100)

            If dosed_amount < 0 Then dosed_amount = 0
            write("#1" & Chr(13) & 588 & Chr(13))
            tx = Val(rx)
            If tx = 1 Then
                Label285.Text = dosed_amount
                Label285.Update()
            Else
                Label285.Text = "OFF"
                Label285.Update()

            End If

            ' Address 98 drives CheckBox45 by the same exactly-1 rule.
            write("#1" & Chr(13) & 98 & Chr(13))
            channel = Val(rx)
            If channel = 1 Then
                CheckBox45.Checked = True
            Else
                CheckBox45.Checked = False
            End If
            CheckBox45.Update()

            'skimmer fan
            write("#1" & Chr(13) & 128 & Chr(13))
            ' This is the second read of address 128 into NumericUpDown25. It and the third read
            ' below overwrite the first, so the last reply is the one left showing.
            channel = Val(rx)
            NumericUpDown25.Value = channel
            NumericUpDown25.Update()
            'respective light output
            write("#1" & Chr(13) & 550 & Chr(13))
            channel = Val(rx)
            If channel = 1 Then
                CheckBox47.Checked = True
            Else
                CheckBox47.Checked = False
            End If
            CheckBox47.Update()
            'respective pump
            write("#1" & Chr(13) & 138 & Chr(13))
            channel = Val(rx)
            If channel = 1 Then
                CheckBox44.Checked = True
            Else
                CheckBox44.Checked = False
            End If
            CheckBox44.Update()
            'Respective fan
            write("#1" & Chr(13) & 110 & Chr(13))
            ' Second pass over addresses 110 to 118, where 70 selects entry 0. A reply of 60 keeps
            ' the entry 0 chosen by the first pass, a reply of 70 is selected only here, and 150
            ' or 255 end up the same either way.
            channel = Val(rx)
            Select Case channel

                Case 70
                    ComboBox15.SelectedIndex = 0
                    ComboBox15.Update()
                Case 150
                    ComboBox15.SelectedIndex = 1
                    ComboBox15.Update()
                Case 255
                    ComboBox15.SelectedIndex = 2
                    ComboBox15.Update()


            End Select

            write("#1" & Chr(13) & 112 & Chr(13))
            channel = Val(rx)
            Select Case channel

                Case 70
                    ComboBox16.SelectedIndex = 0
                    ComboBox16.Update()
                Case 150
                    ComboBox16.SelectedIndex = 1
                    ComboBox16.Update()
                Case 255
                    ComboBox16.SelectedIndex = 2
                    ComboBox16.Update()


            End Select

            write("#1" & Chr(13) & 114 & Chr(13))
            channel = Val(rx)
            Select Case channel

                Case 70
                    ComboBox17.SelectedIndex = 0
                    ComboBox17.Update()
                Case 150
                    ComboBox17.SelectedIndex = 1
                    ComboBox17.Update()
                Case 255
                    ComboBox17.SelectedIndex = 2
                    ComboBox17.Update()

            End Select

            write("#1" & Chr(13) & 116 & Chr(13))
            channel = Val(rx)
            Select Case channel

                Case 70
                    ComboBox18.SelectedIndex = 0
                    ComboBox18.Update()
                Case 150
                    ComboBox18.SelectedIndex = 1
                    ComboBox18.Update()
                Case 255
                    ComboBox18.SelectedIndex = 2
                    ComboBox18.Update()

            End Select

            write("#1" & Chr(13) & 118 & Chr(13))
            channel = Val(rx)
            Select Case channel

                Case 70
                    ComboBox19.SelectedIndex = 0
                    ComboBox19.Update()
                Case 150
                    ComboBox19.SelectedIndex = 1
                    ComboBox19.Update()
                Case 255
                    ComboBox19.SelectedIndex = 2
                    ComboBox19.Update()
            End Select

            write("#1" & Chr(13) & 500 & Chr(13))
            ' Address 500 is read twice. This Select sets CheckBox1 only for 0 or 1, while the
            ' later If checks it for 1 and clears it for anything else, so the later read decides
            ' the final state.
            Select Case CInt(Val(rx))

                Case 0 'deltaT off
                    CheckBox1.Checked = False
                    CheckBox1.Update()
                Case 1 'deltaT ON
                    CheckBox1.Checked = True
                    CheckBox1.Update()

            End Select

            'skimmer always ON
            write("#1" & Chr(13) & 136 & Chr(13))
            channel = Val(rx)
            If channel = 1 Then
                CheckBox42.Checked = True
                CheckBox42.Update()
            Else
                CheckBox42.Checked = False
                CheckBox42.Update()
            End If
            'Skimmer fan
            write("#1" & Chr(13) & 128 & Chr(13))
            channel = Val(rx)
            NumericUpDown25.Value = channel
            NumericUpDown25.Update()
            'Respective fan
            write("#1" & Chr(13) & 500 & Chr(13))
            channel = Val(rx)
            If channel = 1 Then
                CheckBox1.Checked = True
                CheckBox1.Update()
            Else
                CheckBox1.Checked = False
                CheckBox1.Update()
            End If

            ' Address 138 is read three times in a row into CheckBox44, each time with the
            ' exactly-1 rule, so the last reply wins.
            write("#1" & Chr(13) & 138 & Chr(13))
            channel = Val(rx)
            If channel = 1 Then
                CheckBox44.Checked = True
                CheckBox44.Update()
            Else
                CheckBox44.Checked = False
                CheckBox44.Update()
            End If

            write("#1" & Chr(13) & 126 & Chr(13))
            channel = Val(rx)
            VTrackBar2.Value = channel
            VTrackBar2.Update()
            'Respective pump
            write("#1" & Chr(13) & 138 & Chr(13))
            channel = Val(rx)
            If channel = 1 Then
                CheckBox44.Checked = True
                CheckBox44.Update()
            Else
                CheckBox44.Checked = False
                CheckBox44.Update()
            End If

            'load management
            write("#1" & Chr(13) & 542 & Chr(13))
            channel = Val(rx)
            If channel = 1 Then
                CheckBox48.Checked = True
                CheckBox48.Update()
            Else
                CheckBox48.Checked = False
                CheckBox48.Update()
            End If

            'skimmer power
            write("#1" & Chr(13) & 540 & Chr(13))
            channel = Val(rx)
            NumericUpDown28.Value = channel
            NumericUpDown28.Update()

            ' These tabs and buttons are enabled only on this path, after every read above has
            ' gone through. An error earlier jumps to err1 and leaves them as they were.
            TabPage2.Enabled = True
            TabPage3.Enabled = True
            TabPage8.Enabled = True
            Button25.Enabled = True
            Button59.Enabled = True
            Button78.Enabled = True

            'RTC
            write("#1" & Chr(13) & 570 & Chr(13))
            channel = Val(rx)
            ' The reply is used directly as ComboBox32's index. A value outside the list's range
            ' raises an error and jumps to err1.
            ComboBox32.SelectedIndex = channel
            ComboBox32.Update()

            write("#1" & Chr(13) & 572 & Chr(13))
            tmp_value = Val(rx)
            ' convert_int_time leaves its text in str_time, which is read straight after each
            ' call, so each call must come just before the picker it fills. Addresses 572, 574,
            ' 1700 and 1702 fill pickers 11, 29, 35 and 34.
            convert_int_time(tmp_value)
            DateTimePicker11.Text = str_time
            DateTimePicker11.Update()

            write("#1" & Chr(13) & 574 & Chr(13))
            tmp_value2 = Val(rx)
            convert_int_time(tmp_value2)
            DateTimePicker29.Text = str_time
            DateTimePicker29.Update()

            write("#1" & Chr(13) & 1700 & Chr(13))
            tmp_value = Val(rx)
            convert_int_time(tmp_value)
            DateTimePicker35.Text = str_time
            DateTimePicker35.Update()

            write("#1" & Chr(13) & 1702 & Chr(13))
            tmp_value2 = Val(rx)
            convert_int_time(tmp_value2)
            DateTimePicker34.Text = str_time
            DateTimePicker34.Update()


            'respective power output
            Select Case ComboBox31.SelectedIndex

                Case 0
                    write("#1" & Chr(13) & 546 & Chr(13))
                    var2 = Val(rx)
                    var3 = var2 / 10
                    NumericUpDown26.Value = FormatNumber(var3, 2)


                    write("#1" & Chr(13) & 548 & Chr(13))
                    var2 = Val(rx)
                    var3 = var2 / 10
                    NumericUpDown27.Value = FormatNumber(var3, 2)

                Case 1
                    ' Stored in tenths of a degree Celsius (Button47 converts), shown in Fahrenheit.
                    write("#1" & Chr(13) & 546 & Chr(13))
                    var2 = Val(rx)
                    ' Same formula as the Fahrenheit temperature labels: 255 gives 25.5, 229.5,
                    ' 45.9 and then 77.9, which is set as 77.9.
                    var3 = var2 / 10 * 9 / 5 + 32
                    NumericUpDown26.Value = FormatNumber(var3, 2)


                    write("#1" & Chr(13) & 548 & Chr(13))
                    var2 = Val(rx)
                    var3 = var2 / 10 * 9 / 5 + 32
                    NumericUpDown27.Value = FormatNumber(var3, 2)
            End Select

            If Customlan = 1 Then
                Dim file3 As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                readstring = file3.GetString("Info", "Connectedrefreshed", "no data")
                RTB1.Text = RTB1.Text & readstring & Chr(13) & Chr(13) & Chr(13)
                RTB1.Refresh()
            Else
                RTB1.Text = RTB1.Text & "Connected and settings refreshed. Doser ready to use. .." & Chr(13) & Chr(13)
                RTB1.Refresh()
            End If


            ' Sends the 1660 request with value 0 once the ready message is written, closing the
            ' pair opened before the reads.
            write("#2" & Chr(13) & 1660 & Chr(13) & 0 & Chr(13)) '1660 INFO


        ElseIf rx = "Err" Then
            ' On an "Err" reply the code waits, sends #88 and then disconnects, without reading
            ' any settings or enabling any controls.
            pause(100)
            write("#88" & Chr(13))
            If Customlan = 1 Then
                Dim file3 As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                readstring = file3.GetString("Info", "Pleasecheck", "no data")
                RTB1.Text = RTB1.Text & readstring & Chr(13)
                RTB1.Refresh()
            Else

            End If
            disconnect()
        Else

            ' Any reply other than "doser" or "Err" disconnects first, then reports unsupported
            ' firmware.
            disconnect()

            If Customlan = 1 Then
                Dim file3 As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                readstring = file3.GetString("Info", "Notsupported", "no data")
                RTB1.Text = RTB1.Text & readstring & Chr(13)
            Else
                RTB1.Text = RTB1.Text & "Not supported firmware.Connection attempt failed." & Chr(13)
                RTB1.Refresh()

            End If

        End If

        ' Exit Sub keeps every normal path from falling through into err1.
        Exit Sub


' Reached from a runtime error anywhere after On Error, even partway through the refresh. Controls
' read before the error keep their new values and later ones keep their old values. This path
' still sends the 1660 request with value 0.
err1:
        If Customlan = 1 Then
            Dim file3 As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            readstring = file3.GetString("Info", "Checkmanufacturer", "no data")
            RTB1.Text = RTB1.Text & readstring & Chr(13) & Chr(13) & Chr(13)
            RTB1.Refresh()
        Else
            RTB1.Text = RTB1.Text & "Connection attempt failed. Check the COM port and the doser's power, or contact the manufacturer." & Chr(13) & Chr(13) & Chr(13)
            RTB1.Refresh()
        End If
        write("#2" & Chr(13) & 1660 & Chr(13) & 0 & Chr(13))
        RTB1.Refresh()

    End Sub


End Class
