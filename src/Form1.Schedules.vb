' Exchanges pump schedule flags and liquid names between the form's controls and a connected
' device, through write calls whose command strings are a "#n" code followed by fields that each
' end with a carriage return. Save handlers send "#2" address/value pairs built from checkbox
' states. Load handlers send "#1" with an address and read the reply from the shared rx field
' straight after each write, checking the box only for a reply of 1. Some batches are wrapped by
' writing 1 and then 0 to address 1660, each followed by pause(5). Status text in RTB1 comes from
' custom.ini, through the shared strData field, when Customlan is 1, and from built-in English
' messages otherwise.
Imports System.IO
Imports VIBlend
Imports VIBlend.WinForms.DataVisualization.Charting
Imports VIBlend.WinForms.DataVisualization
Imports VIBlend.WinForms

Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports System.Net.Sockets


Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Saves the pump #4 schedule. Each of eight checkboxes produces one "#2" write to a fixed
    ''' address: 860 through 872 in steps of two, then 926. The value is 1 when the box is checked
    ''' and 0 when it is not. Button102_Click reads the same addresses back into the same
    ''' checkboxes, so the address-to-checkbox pairs in the two handlers have to stay matched.
    ''' </summary>
    Private Sub Button93_Click(sender As Object, e As EventArgs) Handles Button93.Click
        ' Writing 1 to address 1660 opens the batch, and the write of 0 after the last flag closes
        ' it. Every handler in this file that opens this bracket also closes it after its batch,
        ' so keep the two writes paired if steps are added or moved.
        write("#2" & vbCr & 1660 & vbCr & 1 & vbCr)
        pause(5)
        ' Each checkbox is tested twice with opposite conditions, so exactly one write goes out
        ' per box. The boxes are visited as 86, 88, 90, 91, 89, 87, 85 while the addresses rise by
        ' two, so the on-screen order and the address order differ.
        If CheckBox86.Checked = True Then write("#2" & vbCr & 860 & vbCr & 1 & vbCr)
        If CheckBox86.Checked = False Then write("#2" & vbCr & 860 & vbCr & 0 & vbCr)
        If CheckBox88.Checked = True Then write("#2" & vbCr & 862 & vbCr & 1 & vbCr)
        If CheckBox88.Checked = False Then write("#2" & vbCr & 862 & vbCr & 0 & vbCr)
        If CheckBox90.Checked = True Then write("#2" & vbCr & 864 & vbCr & 1 & vbCr)
        If CheckBox90.Checked = False Then write("#2" & vbCr & 864 & vbCr & 0 & vbCr)
        If CheckBox91.Checked = True Then write("#2" & vbCr & 866 & vbCr & 1 & vbCr)
        If CheckBox91.Checked = False Then write("#2" & vbCr & 866 & vbCr & 0 & vbCr)
        If CheckBox89.Checked = True Then write("#2" & vbCr & 868 & vbCr & 1 & vbCr)
        If CheckBox89.Checked = False Then write("#2" & vbCr & 868 & vbCr & 0 & vbCr)
        If CheckBox87.Checked = True Then write("#2" & vbCr & 870 & vbCr & 1 & vbCr)
        If CheckBox87.Checked = False Then write("#2" & vbCr & 870 & vbCr & 0 & vbCr)
        If CheckBox85.Checked = True Then write("#2" & vbCr & 872 & vbCr & 1 & vbCr)
        If CheckBox85.Checked = False Then write("#2" & vbCr & 872 & vbCr & 0 & vbCr)
        ' The eighth flag sits apart from the 860-872 run, at 926. The matching flag of the other
        ' blocks in this file is at 920, 922, 924 or 928.
        If CheckBox92.Checked = True Then write("#2" & vbCr & 926 & vbCr & 1 & vbCr)
        If CheckBox92.Checked = False Then write("#2" & vbCr & 926 & vbCr & 0 & vbCr)
        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)
        pause(5)
        ' When Customlan is 1, the message is looked up in custom.ini in the application folder,
        ' under section Info and key Pump4configured, and "no data" is shown if the key is absent.
        ' The lookup overwrites the shared strData field.
        If Customlan = 1 Then
            Dim file As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = file.GetString("Info", "Pump4configured", "no data")
            RTB1.Text = strData & vbCr

        Else
            RTB1.Text = "Pump #4 shedule saved..."
        End If

    End Sub
    ''' <summary>
    ''' Saves the pump #5 schedule in the same way as Button93_Click, using addresses 880 through
    ''' 892 and then 928. Button103_Click reads these same addresses back into the same eight
    ''' checkboxes.
    ''' </summary>
    Private Sub Button94_Click(sender As Object, e As EventArgs) Handles Button94.Click
        write("#2" & vbCr & 1660 & vbCr & 1 & vbCr)
        pause(5)
        If CheckBox94.Checked = True Then write("#2" & vbCr & 880 & vbCr & 1 & vbCr)
        If CheckBox94.Checked = False Then write("#2" & vbCr & 880 & vbCr & 0 & vbCr)
        If CheckBox96.Checked = True Then write("#2" & vbCr & 882 & vbCr & 1 & vbCr)
        If CheckBox96.Checked = False Then write("#2" & vbCr & 882 & vbCr & 0 & vbCr)
        If CheckBox98.Checked = True Then write("#2" & vbCr & 884 & vbCr & 1 & vbCr)
        If CheckBox98.Checked = False Then write("#2" & vbCr & 884 & vbCr & 0 & vbCr)
        If CheckBox99.Checked = True Then write("#2" & vbCr & 886 & vbCr & 1 & vbCr)
        If CheckBox99.Checked = False Then write("#2" & vbCr & 886 & vbCr & 0 & vbCr)
        If CheckBox97.Checked = True Then write("#2" & vbCr & 888 & vbCr & 1 & vbCr)
        If CheckBox97.Checked = False Then write("#2" & vbCr & 888 & vbCr & 0 & vbCr)
        If CheckBox95.Checked = True Then write("#2" & vbCr & 890 & vbCr & 1 & vbCr)
        If CheckBox95.Checked = False Then write("#2" & vbCr & 890 & vbCr & 0 & vbCr)
        If CheckBox93.Checked = True Then write("#2" & vbCr & 892 & vbCr & 1 & vbCr)
        If CheckBox93.Checked = False Then write("#2" & vbCr & 892 & vbCr & 0 & vbCr)
        ' As in the pump #4 block, the eighth flag lies outside the 880-892 run, at 928.
        If CheckBox100.Checked = True Then write("#2" & vbCr & 928 & vbCr & 1 & vbCr)
        If CheckBox100.Checked = False Then write("#2" & vbCr & 928 & vbCr & 0 & vbCr)

        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)
        pause(5)
        ' Same ini lookup as the pump #4 save, with the key Pump5configured.
        If Customlan = 1 Then
            Dim file As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
            strData = file.GetString("Info", "Pump5configured", "no data")
            RTB1.Text = strData & vbCr

        Else
            RTB1.Text = "Pump #5 shedule saved..."
        End If

    End Sub


    ''' <summary>
    ''' Loads one schedule block: addresses 800 through 812 go into checkboxes 60 to 66, and address
    ''' 920 goes into checkbox 68. Unlike the other load handlers, it calls no Update after each
    ''' change, so the boxes repaint only after the handler returns. It also does not write to
    ''' address 1660 around the reads.
    ''' </summary>
    Private Sub Button98_Click(sender As Object, e As EventArgs) Handles Button98.Click
        Dim relay0, relay1, relay2, relay3, relay4, relay5, relay6 As Byte
        Dim mask6 As Byte

        pause(5)
        ' Each read sends "#1" and an address, then uses rx as the reply to that address as soon
        ' as write returns. The order of write and then read of rx must be kept for every address.
        write("#1" & vbCr & 800 & vbCr)
        ' Val parses the leading number in rx, and the result is narrowed to Byte. An empty or
        ' non-numeric reply becomes 0. A number outside 0 to 255 raises OverflowException on
        ' assignment.
        relay0 = Val(rx)
        ' Only a value of exactly 1 checks the box. A reply of 0, 2 or any other value unchecks
        ' it, so "3" shows as unchecked.
        Select Case relay0
            Case 1
                CheckBox60.Checked = True
            Case Else
                CheckBox60.Checked = False
        End Select
        write("#1" & vbCr & 802 & vbCr)
        relay1 = Val(rx)
        Select Case relay1
            Case 1
                CheckBox61.Checked = True
            Case Else
                CheckBox61.Checked = False
        End Select
        write("#1" & vbCr & 804 & vbCr)
        relay2 = Val(rx)
        Select Case relay2
            Case 1
                CheckBox62.Checked = True
            Case Else
                CheckBox62.Checked = False
        End Select

        write("#1" & vbCr & 806 & vbCr)
        relay3 = Val(rx)
        Select Case relay3
            Case 1
                CheckBox63.Checked = True
            Case Else
                CheckBox63.Checked = False
        End Select
        write("#1" & vbCr & 808 & vbCr)
        relay4 = Val(rx)
        Select Case relay4
            Case 1
                CheckBox64.Checked = True
            Case Else : CheckBox64.Checked = False
        End Select
        write("#1" & vbCr & 810 & vbCr)
        relay5 = Val(rx)
        Select Case relay5
            Case 1
                CheckBox65.Checked = True
            Case Else
                CheckBox65.Checked = False
        End Select

        write("#1" & vbCr & 812 & vbCr)
        relay6 = Val(rx)
        Select Case relay6
            Case 1
                CheckBox66.Checked = True
            Case Else
                CheckBox66.Checked = False
        End Select

        ' The eighth flag of this block is read from 920, outside the 800-812 run.
        write("#1" & vbCr & 920 & vbCr)
        mask6 = Val(rx)
        Select Case mask6
            Case 1
                CheckBox68.Checked = True
            Case Else
                CheckBox68.Checked = False
        End Select

        pause(5)

    End Sub

    ''' <summary>
    ''' Sends the bare "#13" command and waits with pause(200), longer than the pause(5) used around
    ''' single values. It then appends rx unchanged to RTB1, so repeated clicks add to the text
    ''' rather than replace it.
    ''' </summary>
    Private Sub Button104_Click(sender As Object, e As EventArgs) Handles Button104.Click
        Dim readeeprom As String

        write("#13" & vbCr)
        pause(200)
        readeeprom = rx
        RTB1.Text = RTB1.Text + readeeprom
    End Sub

    ''' <summary>
    ''' Renames one pump's liquid. ComboBox40 index 0 to 4 picks pump 1 to 5. The text of TextBox12
    ''' is copied onto that pump's checkbox and four labels, then sent to the device. With no
    ''' selection the index is -1, no case matches, and nothing happens.
    ''' </summary>
    Private Sub Button105_Click(sender As Object, e As EventArgs) Handles Button105.Click
        Select Case ComboBox40.SelectedIndex
            Case 0
                CheckBox6.Text = TextBox12.Text
                ' Update repaints each control immediately, so the new name shows while the
                ' handler is still busy with the writes below.
                CheckBox6.Update()
                Label247.Text = TextBox12.Text
                Label247.Update()
                Label311.Text = TextBox12.Text
                Label311.Update()
                Label159.Text = TextBox12.Text
                Label159.Update()
                Label288.Text = TextBox12.Text
                Label288.Update()
                ' The "#2" address is 80 plus twice the pump index, here 80, and in every case the
                ' value is 99. A separate text command carrying the name follows, ending with an
                ' extra carriage return.
                write("#2" & vbCr & 80 & vbCr & 99 & vbCr)
                ' The text command number rises with the pump, from "#8" for pump 1 to "#12" for
                ' pump 5.
                write("#8" & vbCr & TextBox12.Text & vbCr & vbCr)


                ' The ini key follows the pump number, here Pump1liquid.
                If Customlan = 1 Then
                    Dim file As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                    strData = file.GetString("Info", "Pump1liquid", "no data")
                    RTB1.Text = strData & vbCr

                Else
                    RTB1.Text = "Pump #1 Liquid name saved..."
                End If

            ' Index 1 means pump 2, address 82 and "#9". Each later case adds 2 to the address and
            ' 1 to the command number.
            Case 1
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
                write("#2" & vbCr & 82 & vbCr & 99 & vbCr)
                write("#9" & vbCr & TextBox12.Text & vbCr & vbCr)


                If Customlan = 1 Then
                    Dim file As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                    strData = file.GetString("Info", "Pump2liquid", "no data")
                    RTB1.Text = strData & vbCr

                Else
                    RTB1.Text = "Pump #2 Liquid name saved..."
                End If

            ' Worked case: index 2 gives 80 + 2 × 2 = 84, command "#10" and ini key Pump3liquid.
            Case 2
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
                write("#2" & vbCr & 84 & vbCr & 99 & vbCr)
                write("#10" & vbCr & TextBox12.Text & vbCr & vbCr)


                If Customlan = 1 Then
                    Dim file As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                    strData = file.GetString("Info", "Pump3liquid", "no data")
                    RTB1.Text = strData & vbCr

                Else
                    RTB1.Text = "Pump #3 Liquid name saved..."
                End If

            Case 3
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
                write("#2" & vbCr & 86 & vbCr & 99 & vbCr)
                write("#11" & vbCr & TextBox12.Text & vbCr & vbCr)


                If Customlan = 1 Then
                    Dim file As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                    strData = file.GetString("Info", "Pump4liquid", "no data")
                    RTB1.Text = strData & vbCr

                Else
                    RTB1.Text = "Pump #4 Liquid name saved..."
                End If
            ' Index 4 ends the range, with address 88 and command "#12".
            Case 4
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
                write("#2" & vbCr & 88 & vbCr & 99 & vbCr)
                write("#12" & vbCr & TextBox12.Text & vbCr & vbCr)


                If Customlan = 1 Then
                    Dim file As New IniFile(My.Application.Info.DirectoryPath & "\custom.ini")
                    strData = file.GetString("Info", "Pump5liquid", "no data")
                    RTB1.Text = strData & vbCr

                Else
                    RTB1.Text = "Pump #5 Liquid name saved..."
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Sends a "#2" write with TextBox13 as the address and TextBox14 as the value. Both are
    ''' inserted as typed text, so any address and value can be written by hand.
    ''' </summary>
    Private Sub Button106_Click(sender As Object, e As EventArgs) Handles Button106.Click
        write("#2" & vbCr & TextBox13.Text & vbCr & TextBox14.Text & vbCr)
    End Sub

    ''' <summary>
    ''' Reads back the pump #5 schedule written by Button94_Click, from 880 through 892 and 928,
    ''' into the same checkboxes. It is the only load handler here that wraps its reads with writes
    ''' of 1 and 0 to address 1660, as the save handlers do.
    ''' </summary>
    Private Sub Button103_Click(sender As Object, e As EventArgs) Handles Button103.Click
        ' The variable names do not follow the address order; for example relay14OnH holds the
        ' reply from 888 and relay12OnH the reply from 928. Only the address and checkbox used on
        ' each step matter.
        Dim relay8OnH, relay9OnH, relay14OnH, relay15OnH, relay13OnH, relay12OnH, relay10OnH, relay11OnH As Byte
        write("#2" & vbCr & 1660 & vbCr & 1 & vbCr)
        pause(5)

        ' Same read pattern as Button98_Click: a reply of 1 checks the box and anything else
        ' unchecks it. Here each change is followed by Update.
        write("#1" & vbCr & 880 & vbCr)
        relay8OnH = Val(rx)
        Select Case relay8OnH
            Case 1
                CheckBox94.Checked = True
                CheckBox94.Update()
            Case Else
                CheckBox94.Checked = False
                CheckBox94.Update()
        End Select

        write("#1" & vbCr & 882 & vbCr)
        relay9OnH = Val(rx)
        Select Case relay9OnH
            Case 1
                CheckBox96.Checked = True
                CheckBox96.Update()
            Case Else
                CheckBox96.Checked = False
                CheckBox96.Update()
        End Select

        write("#1" & vbCr & 884 & vbCr)
        relay10OnH = Val(rx)
        Select Case relay10OnH
            Case 1
                CheckBox98.Checked = True
                CheckBox98.Update()
            Case Else
                CheckBox98.Checked = False
                CheckBox98.Update()
        End Select

        write("#1" & vbCr & 886 & vbCr)
        relay11OnH = Val(rx)
        Select Case relay11OnH
            Case 1
                CheckBox99.Checked = True
                CheckBox99.Update()
            Case Else
                CheckBox99.Checked = False
                CheckBox99.Update()
        End Select

        write("#1" & vbCr & 888 & vbCr)
        relay14OnH = Val(rx)
        Select Case relay14OnH
            Case 1
                CheckBox97.Checked = True
                CheckBox97.Update()
            Case Else
                CheckBox97.Checked = False
                CheckBox97.Update()
        End Select

        write("#1" & vbCr & 890 & vbCr)
        relay15OnH = Val(rx)
        Select Case relay15OnH
            Case 1
                CheckBox95.Checked = True
                CheckBox95.Update()
            Case Else
                CheckBox95.Checked = False
                CheckBox95.Update()
        End Select

        write("#1" & vbCr & 892 & vbCr)
        relay13OnH = Val(rx)
        Select Case relay13OnH
            Case 1
                CheckBox93.Checked = True
                CheckBox93.Update()
            Case Else
                CheckBox93.Checked = False
                CheckBox93.Update()
        End Select

        ' The eighth flag is read from 928, the address Button94_Click writes from CheckBox100.
        write("#1" & vbCr & 928 & vbCr)
        relay12OnH = Val(rx)
        Select Case relay12OnH
            Case 1
                CheckBox100.Checked = True
                CheckBox100.Update()
            Case Else
                CheckBox100.Checked = False
                CheckBox100.Update()
        End Select

        write("#2" & vbCr & 1660 & vbCr & 0 & vbCr)
        pause(5)
    End Sub

    ''' <summary>
    ''' Loads the block at 820 through 832 into checkboxes 70, 72, 74, 75, 73, 71 and 69, and
    ''' address 922 into checkbox 76. Each change is followed by an immediate Update.
    ''' </summary>
    Private Sub Button100_Click(sender As Object, e As EventArgs) Handles Button100.Click
        Dim relay0, relay1, relay2, relay3, relay4, relay5, relay6 As Byte
        Dim mask6 As Byte

        pause(5)
        write("#1" & vbCr & 820 & vbCr)
        relay0 = Val(rx)
        Select Case relay0
            Case 1
                CheckBox70.Checked = True
                CheckBox70.Update()
            Case Else
                CheckBox70.Checked = False
                CheckBox70.Update()
        End Select
        write("#1" & vbCr & 822 & vbCr)
        relay1 = Val(rx)
        Select Case relay1
            Case 1
                CheckBox72.Checked = True
                CheckBox72.Update()
            Case Else
                CheckBox72.Checked = False
                CheckBox72.Update()
        End Select
        write("#1" & vbCr & 824 & vbCr)
        relay2 = Val(rx)
        Select Case relay2
            Case 1
                CheckBox74.Checked = True
                CheckBox74.Update()
            Case Else
                CheckBox74.Checked = False
                CheckBox74.Update()
        End Select

        write("#1" & vbCr & 826 & vbCr)
        relay3 = Val(rx)
        Select Case relay3
            Case 1
                CheckBox75.Checked = True
                CheckBox75.Update()
            Case Else
                CheckBox75.Checked = False
                CheckBox75.Update()
        End Select
        write("#1" & vbCr & 828 & vbCr)
        relay4 = Val(rx)
        Select Case relay4
            Case 1
                CheckBox73.Checked = True
                CheckBox73.Update()
            ' The colon puts the first statement on the Case Else line. The Update on the next
            ' line still belongs to the same Case Else branch.
            Case Else : CheckBox73.Checked = False
                CheckBox73.Update()
        End Select
        write("#1" & vbCr & 830 & vbCr)
        relay5 = Val(rx)
        Select Case relay5
            Case 1
                CheckBox71.Checked = True
                CheckBox71.Update()
            Case Else
                CheckBox71.Checked = False
                CheckBox71.Update()
        End Select

        write("#1" & vbCr & 832 & vbCr)
        relay6 = Val(rx)
        Select Case relay6
            Case 1
                CheckBox69.Checked = True
                CheckBox69.Update()
            Case Else
                CheckBox69.Checked = False
                CheckBox69.Update()
        End Select

        ' The eighth flag of this block comes from 922.
        write("#1" & vbCr & 922 & vbCr)
        mask6 = Val(rx)
        Select Case mask6
            Case 1
                CheckBox76.Checked = True
                CheckBox76.Update()
            Case Else
                CheckBox76.Checked = False
                CheckBox76.Update()
        End Select

        pause(5)
    End Sub

    ''' <summary>
    ''' Loads the block at 840 through 852 into checkboxes 78, 80, 82, 83, 81, 79 and 77, and
    ''' address 924 into checkbox 84, with the same read and Update steps as Button100_Click.
    ''' </summary>
    Private Sub Button101_Click(sender As Object, e As EventArgs) Handles Button101.Click
        Dim relay0, relay1, relay2, relay3, relay4, relay5, relay6 As Byte
        Dim mask6 As Byte

        pause(5)

        write("#1" & vbCr & 840 & vbCr)
        relay0 = Val(rx)
        Select Case relay0
            Case 1
                CheckBox78.Checked = True
                CheckBox78.Update()
            Case Else
                CheckBox78.Checked = False
                CheckBox78.Update()
        End Select

        write("#1" & vbCr & 842 & vbCr)
        relay1 = Val(rx)
        Select Case relay1
            Case 1
                CheckBox80.Checked = True
                CheckBox80.Update()
            Case Else
                CheckBox80.Checked = False
                CheckBox80.Update()
        End Select

        write("#1" & vbCr & 844 & vbCr)
        relay2 = Val(rx)
        Select Case relay2
            Case 1
                CheckBox82.Checked = True
                CheckBox82.Update()
            Case Else
                CheckBox82.Checked = False
                CheckBox82.Update()
        End Select
        write("#1" & vbCr & 846 & vbCr)
        relay3 = Val(rx)
        Select Case relay3
            Case 1
                CheckBox83.Checked = True
                CheckBox83.Update()
            Case Else
                CheckBox83.Checked = False
                CheckBox83.Update()
        End Select

        write("#1" & vbCr & 848 & vbCr)
        relay4 = Val(rx)
        Select Case relay4
            Case 1
                CheckBox81.Checked = True
                CheckBox81.Update()
            Case Else : CheckBox81.Checked = False
                CheckBox81.Update()
        End Select

        write("#1" & vbCr & 850 & vbCr)
        relay5 = Val(rx)
        Select Case relay5
            Case 1
                CheckBox79.Checked = True
                CheckBox79.Update()
            Case Else
                CheckBox79.Checked = False
                CheckBox79.Update()
        End Select

        write("#1" & vbCr & 852 & vbCr)
        relay6 = Val(rx)
        Select Case relay6
            Case 1
                CheckBox77.Checked = True
                CheckBox77.Update()
            Case Else
                CheckBox77.Checked = False
                CheckBox77.Update()
        End Select

        ' The eighth flag of this block comes from 924.
        write("#1" & vbCr & 924 & vbCr)
        mask6 = Val(rx)
        Select Case mask6
            Case 1
                CheckBox84.Checked = True
                CheckBox84.Update()
            Case Else
                CheckBox84.Checked = False
                CheckBox84.Update()
        End Select

        pause(5)
    End Sub

    ''' <summary>
    ''' Loads the pump #4 schedule saved by Button93_Click, reading 860 through 872 and 926 into the
    ''' same checkboxes with the same pairing. It does not wrap the reads with writes to address
    ''' 1660.
    ''' </summary>
    Private Sub Button102_Click(sender As Object, e As EventArgs) Handles Button102.Click
        Dim relay0, relay1, relay2, relay3, relay4, relay5, relay6 As Byte
        Dim mask6 As Byte

        pause(5)

        write("#1" & vbCr & 860 & vbCr)
        relay0 = Val(rx)
        Select Case relay0
            Case 1
                CheckBox86.Checked = True
                CheckBox86.Update()
            Case Else
                CheckBox86.Checked = False
                CheckBox86.Update()
        End Select

        write("#1" & vbCr & 862 & vbCr)
        relay1 = Val(rx)
        Select Case relay1
            Case 1
                CheckBox88.Checked = True
                CheckBox88.Update()
            Case Else
                CheckBox88.Checked = False
                CheckBox88.Update()
        End Select

        write("#1" & vbCr & 864 & vbCr)
        relay2 = Val(rx)
        Select Case relay2
            Case 1
                CheckBox90.Checked = True
                CheckBox90.Update()
            Case Else
                CheckBox90.Checked = False
                CheckBox90.Update()
        End Select
        write("#1" & vbCr & 866 & vbCr)
        relay3 = Val(rx)
        Select Case relay3
            Case 1
                CheckBox91.Checked = True
                CheckBox91.Update()
            Case Else
                CheckBox91.Checked = False
                CheckBox91.Update()
        End Select

        write("#1" & vbCr & 868 & vbCr)
        relay4 = Val(rx)
        Select Case relay4
            Case 1
                CheckBox89.Checked = True
                CheckBox89.Update()
            Case Else : CheckBox89.Checked = False
                CheckBox89.Update()
        End Select
        write("#1" & vbCr & 870 & vbCr)
        relay5 = Val(rx)
        Select Case relay5
            Case 1
                CheckBox87.Checked = True
                CheckBox87.Update()
            Case Else
                CheckBox87.Checked = False
                CheckBox87.Update()
        End Select

        write("#1" & vbCr & 872 & vbCr)
        relay6 = Val(rx)
        Select Case relay6
            Case 1
                CheckBox85.Checked = True
                CheckBox85.Update()
            Case Else
                CheckBox85.Checked = False
                CheckBox85.Update()
        End Select

        ' Address 926 pairs with CheckBox92, matching the last flag written by Button93_Click.
        write("#1" & vbCr & 926 & vbCr)
        mask6 = Val(rx)
        Select Case mask6
            Case 1
                CheckBox92.Checked = True
                CheckBox92.Update()
            Case Else
                CheckBox92.Checked = False
                CheckBox92.Update()
        End Select

        pause(5)
    End Sub

    ''' <summary>
    ''' Sends "#23", waits with pause(200), and appends only the number at the start of rx. Val
    ''' turns a reply such as "42 units" into 42, which becomes the text "42". A reply with no
    ''' leading digits becomes "0".
    ''' </summary>
    Private Sub Button107_Click(sender As Object, e As EventArgs) Handles Button107.Click
        Dim readeeprom As String

        write("#23" & vbCr)
        pause(200)


        readeeprom = Val(rx)
        RTB1.Text = RTB1.Text + readeeprom
    End Sub

    ''' <summary>
    ''' Works like Button104_Click but sends the "#24" command. The raw rx text is appended to RTB1
    ''' without conversion, so earlier output stays above it.
    ''' </summary>
    Private Sub Button108_Click(sender As Object, e As EventArgs) Handles Button108.Click
        Dim readeeprom As String
        write("#24" & vbCr)
        pause(200)
        readeeprom = rx
        RTB1.Text = RTB1.Text + readeeprom
    End Sub

End Class
