' Sends text commands to an attached instrument through the shared write routine and shows
' replies, read from the shared rx value, in RTB1. Each command is '#' plus a number, with every
' part ended by a carriage return (Chr(13)). '#2' takes an index and a value, and '#1' takes one
' number, so scans set index 1660 to 1 and then step '#1' through a range. Five checkboxes keep at
' most one of themselves checked. Many handlers are empty or have no Handles clause, so nothing in
' this file attaches them to events.
Imports VIBlend.Utilities
Imports VIBlend.WinForms.Controls
Imports System.Net.Sockets
Imports System
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub Button142_Click(sender As Object, e As EventArgs) Handles Button142.Click
        ' Button154_Click sends this same string.
        write("#148" & Chr(13))

    End Sub

    Private Sub Button141_Click(sender As Object, e As EventArgs) Handles Button141.Click
        ' Button153_Click sends this same string, so both paths send the same command.
        write("#149" & Chr(13))
        Exit Sub
    End Sub

    Private Sub Button143_Click(sender As Object, e As EventArgs) Handles Button143.Click
        ' Button155_Click sends this same string.
        write("#150" & Chr(13))
    End Sub

    ''' <summary>
    ''' Has no Handles clause and an empty body; Button144_Click_1 is the handler attached to
    ''' Button144.Click.
    ''' </summary>
    Private Sub Button144_Click(sender As Object, e As EventArgs) 'get cuvette temperature
    End Sub

    Private Sub Button144_Click_1(sender As Object, e As EventArgs) Handles Button144.Click 'get water
        write("#106" & Chr(13))
        Dim odp As String
        ' Val reads only the leading numeric part of rx, so "23.5 OK" gives 23.5 and a non-numeric
        ' or empty reply gives 0; the number is then stored back as text.
        odp = Val(rx)
        RTB1.Text = RTB1.Text & "odp= " & odp
    End Sub
    Private Sub Button145_Click(sender As Object, e As EventArgs) Handles Button145.Click 'get_stray_light
        ' Sets index 1660 to 1 before the scan; the matching '#2' after the loop sets it back to
        ' 0.
        write("#2" & Chr(13) & 1660 & Chr(13) & 1 & Chr(13))
        ' Steps 200, 202 … 246, which is 24 points; after each '#1' it appends the current rx and
        ' a comma, so RTB1 gains 24 comma-terminated values.
        For a = 200 To 246 Step 2
            write("#1" & Chr(13) & a & Chr(13))
            RTB1.Text = RTB1.Text & rx & ","
        Next
        write("#2" & Chr(13) & 1660 & Chr(13) & 0 & Chr(13))
    End Sub


    Private Sub Button146_Click(sender As Object, e As EventArgs) Handles Button146.Click
        ' RTB1 is cleared only after the command has been written.
        write("#162" & Chr(13))
        RTB1.Text = ""
        Exit Sub
    End Sub

    Private Sub Label329_Click(sender As Object, e As EventArgs)
    End Sub


    Private Sub Button147_Click(sender As Object, e As EventArgs) 'get_stray_light_1300_1400
    End Sub

    ''' <summary>
    ''' Button148 to Button151 each send one fixed command and have no Handles clause in this file.
    ''' </summary>
    Private Sub Button148_Click(sender As Object, e As EventArgs) 'set_lamp_off
        write("#144" & Chr(13))
    End Sub

    Private Sub Button149_Click(sender As Object, e As EventArgs) 'set_lamp_on
        write("#145" & Chr(13))
    End Sub

    Private Sub Button150_Click(sender As Object, e As EventArgs) 'set_servo_01_right
        write("#146" & Chr(13))
    End Sub

    Private Sub Button151_Click(sender As Object, e As EventArgs) 'set_servo_01_left
        write("#147" & Chr(13))
    End Sub

    Private Sub Button152_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button153_Click(sender As Object, e As EventArgs) 'lamp_status
        write("#149" & Chr(13))
    End Sub

    Private Sub NumericUpDown45_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown45.ValueChanged


    End Sub

    Private Sub Button155_Click(sender As Object, e As EventArgs) 'lamp_shutdown
        write("#150" & Chr(13))
    End Sub

    Private Sub Button154_Click(sender As Object, e As EventArgs) 'lamp_reset
        write("#148" & Chr(13))
    End Sub


    Private Sub Button156_Click(sender As Object, e As EventArgs) 'set wash Mi
        write("#143" & Chr(13))
    End Sub

    Private Sub Button157_Click(sender As Object, e As EventArgs) 'set wash solution
        write("#159" & Chr(13))
    End Sub

    Private Sub Button158_Click(sender As Object, e As EventArgs)
        write("#184" & Chr(13))
    End Sub


    Private Sub Button160_Click(sender As Object, e As EventArgs) 'set_reagent_calib
        Dim mi As String
        Dim mw As Integer
        ' Scales by 100000 and converts with CInt, which rounds half to even, so 0.01234 becomes
        ' 1234.
        mw = CInt(mi * 100000)
        RTB1.Text = RTB1.Text & "  Reagentcalib:" & mw & " "
        ' Sends the scaled integer as the value for index 172.
        write("#2" & Chr(13) & 172 & Chr(13) & mw & Chr(13))

    End Sub

    Private Sub Button159_Click(sender As Object, e As EventArgs) 'set lamp freq 600
        Dim i As Integer
        Dim f As String

        ' Takes six sevenths of f and divides 60000 by the result: f = 700 gives 600, then 60000 /
        ' 600 = 100 is sent as the value for index 140.
        f = f / 7
        f = f * 6
        i = CInt(60000 / f)
        write("#2" & Chr(13) & 140 & Chr(13) & i & Chr(13))

    End Sub

    Private Sub NumericUpDown48_ValueChanged(sender As Object, e As EventArgs)


    End Sub

    Private Sub Button161_Click(sender As Object, e As EventArgs) 'get wavelengths
        write("#186" & Chr(13))

    End Sub

    Private Sub Button162_Click(sender As Object, e As EventArgs) Handles Button162.Click 'get absorbances
        write("#188" & Chr(13))

    End Sub


    Private Sub NumericUpDown50_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown50.ValueChanged


    End Sub


    Private Sub Label204_Click(sender As Object, e As EventArgs) Handles Label204.Click


    End Sub

    Private Sub Label218_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub Label221_Click(sender As Object, e As EventArgs) Handles Label221.Click


    End Sub

    Private Sub Label220_Click(sender As Object, e As EventArgs) Handles Label220.Click


    End Sub

    Private Sub Button163_Click(sender As Object, e As EventArgs) 'Set RGA Base potential
        Dim base, base_set As String
        Dim slope As String
        Dim potential As Integer


        ' The ratio is scaled by 1000 before CInt, so base_set 1.2 over base 1.0 gives 1200 as the
        ' value for index 896.
        slope = base_set / base
        slope = slope * 1000
        potential = CInt(slope)
        write("#2" & Chr(13) & 896 & Chr(13) & potential & Chr(13))

    End Sub

    Private Sub Button164_Click(sender As Object, e As EventArgs)
        write("#144" & Chr(13))

    End Sub

    Private Sub Button168_Click(sender As Object, e As EventArgs) Handles Button168.Click
        ' Sends '#87' with a fixed text argument, then appends whatever rx holds and a fixed
        ' message.
        write("#87" & Chr(13) & "Teldefen 5th" & Chr(13))
        RTB1.Text = RTB1.Text & rx & Chr(13)
        RTB1.Text = RTB1.Text & "Factory settings restored" & Chr(13)
        ' Refresh repaints RTB1 at once, while the handler is still running, rather than waiting
        ' for the message loop.
        RTB1.Refresh()

    End Sub

    Private Sub Button169_Click(sender As Object, e As EventArgs)
        write("#144" & Chr(13))

    End Sub

    Private Sub Button164_Click_1(sender As Object, e As EventArgs) 'Save angle values(#98 not works)
        Dim angle_mirror As Integer
        ' Index 0 writes 1 to index 580 and index 1 writes 0. Any other selection, including -1
        ' when nothing is picked, skips index 580, but the writes below still run.
        Select Case ComboBox33.SelectedIndex
            Case 0
                write("#2" & Chr(13) & "580" & Chr(13) & 1 & Chr(13))
            Case 1
                write("#2" & Chr(13) & "580" & Chr(13) & 0 & Chr(13))

        End Select
        write("#2" & Chr(13) & 1296 & Chr(13) & angle_mirror & Chr(13))
        ' int_time is not declared in this method, so its value comes from elsewhere in the class.
        write("#2" & Chr(13) & 1294 & Chr(13) & int_time & Chr(13))
        ' '#192' goes last, after indices 1296 and 1294 have been written.
        write("#192" & Chr(13))
    End Sub

    Private Sub Button171_Click(sender As Object, e As EventArgs) 'meas
        ' Sets index 1660 to 1 before the two scans below.
        write("#2" & Chr(13) & 1660 & Chr(13) & 1 & Chr(13))
        Dim odp2 As String
        Dim odp3 As String
        Dim meas1 As String
        Dim meas2 As String
        ' Steps 1300 to 1398 by 2, which is 50 points, and reads the reply to each '#1'.
        For a = 1300 To 1398 Step 2

            write("#1" & Chr(13) & a & Chr(13))
            odp2 = Val(rx)
            ' The a > 1300 test means the first point never ends the loop, so meas1 always gets at
            ' least one value. A later reply above 1499 ends the loop before that reply is
            ' appended.
            If odp2 > 1499 And a > 1300 Then
                Exit For
            ElseIf odp2 < 1499 Then
                Dim x As Integer
                x = CInt(rx)
                x = x / 10
                odp3 = (x / 10)
                odp3 = rx
            End If
            ' meas1 starts as Nothing, which concatenation treats as empty, so it ends up as
            ' comma-terminated replies such as "812,790,".
            meas1 = meas1 & rx & ","

        Next

        ' Steps 1400 to 1498 by 2, again 50 points. Unlike the first loop, a reply above 1499 at
        ' the very first point stops it, leaving meas2 empty.
        For a = 1400 To 1498 Step 2
            write("#1" & Chr(13) & a & Chr(13))
            ' rx is text and is compared with the number 1499; with late binding the text is
            ' converted to a number before the comparison.
            If rx > 1499 Then Exit For
            meas2 = meas2 & rx & ","
        Next

    End Sub

    Private Sub Button172_Click(sender As Object, e As EventArgs) 'request angle
        write("#193" & Chr(13))
    End Sub

    Private Sub Chart1_Click_3(sender As Object, e As EventArgs)
    End Sub

    Private Sub CheckBox6_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        ' Clearing the other four boxes raises their CheckedChanged handlers, but those act only
        ' when checked, so the calls do not loop. Unchecking this box clears nothing, so all five
        ' can end up unchecked.
        If CheckBox6.Checked = True Then
            CheckBox8.Checked = False
            CheckBox38.Checked = False
            CheckBox39.Checked = False
            CheckBox40.Checked = False
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            CheckBox6.Checked = False
            CheckBox38.Checked = False
            CheckBox39.Checked = False
            CheckBox40.Checked = False
        End If
    End Sub

    Private Sub CheckBox38_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox38.CheckedChanged
        If CheckBox38.Checked = True Then
            CheckBox8.Checked = False
            CheckBox6.Checked = False
            CheckBox39.Checked = False
            CheckBox40.Checked = False
        End If
    End Sub

    Private Sub CheckBox39_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox39.CheckedChanged
        If CheckBox39.Checked = True Then
            CheckBox8.Checked = False
            CheckBox38.Checked = False
            CheckBox6.Checked = False
            CheckBox40.Checked = False
        End If
    End Sub

    Private Sub CheckBox40_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox40.CheckedChanged
        If CheckBox40.Checked = True Then
            CheckBox8.Checked = False
            CheckBox38.Checked = False
            CheckBox39.Checked = False
            CheckBox6.Checked = False
        End If
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click

    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click

    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click

    End Sub

    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click

    End Sub

    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click

    End Sub

    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click

    End Sub

    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click

    End Sub

    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click

    End Sub

    Private Sub Button84_Click(sender As Object, e As EventArgs) Handles Button84.Click

    End Sub

    Private Sub Button85_Click(sender As Object, e As EventArgs) Handles Button85.Click

    End Sub

    Private Sub Button86_Click(sender As Object, e As EventArgs) Handles Button86.Click

    End Sub

    Private Sub Button87_Click(sender As Object, e As EventArgs) Handles Button87.Click

    End Sub

    Private Sub Button88_Click(sender As Object, e As EventArgs) Handles Button88.Click

    End Sub

    Private Sub Chart2_Click(sender As Object, e As EventArgs) Handles Chart2.Click

    End Sub

    Private Sub Chart3_Click(sender As Object, e As EventArgs) Handles Chart3.Click

    End Sub

    Private Sub Chart4_Click(sender As Object, e As EventArgs) Handles Chart4.Click

    End Sub

    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged

    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged

    End Sub

    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged

    End Sub

    Private Sub CheckBox13_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox13.CheckedChanged

    End Sub

    Private Sub CheckBox14_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox14.CheckedChanged

    End Sub

    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox15.CheckedChanged

    End Sub

    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox16.CheckedChanged

    End Sub

    Private Sub CheckBox17_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox17.CheckedChanged

    End Sub

    Private Sub CheckBox59_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox59.CheckedChanged

    End Sub

    Private Sub RichTextBox2_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox2.TextChanged

    End Sub

    ''' <summary>
    ''' DoubleBuffered is a protected member of Control, so it can only be set from a subclass; this
    ''' class exists to turn it on for a TableLayoutPanel.
    ''' </summary>
    Public Class DoubleBufferedTableLayoutPanel
        Inherits TableLayoutPanel
        Public Sub New()
            DoubleBuffered = True
        End Sub
    End Class
End Class
