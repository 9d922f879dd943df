' Handles the form's buttons for reading doser temperatures and for backing up and restoring its
' calibration memory over the serial link. Each command is sent through write, and the reply is
' then taken from rx, so each step relies on rx holding the answer to the command just written. A
' backup reads the even addresses 2 to 200 into RichTextBox5 as a comma-separated list and saves
' that box to a file. A restore loads such a file back into the same box and writes each value to
' its address. Status text goes to RTB1 and comes from custom.ini when Customlan is 1.
Option Compare Text

Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads three raw values, from commands #4, #28 and #29, each in tenths of a degree, and shows
    ''' them in Label42, Label28 and Label87. ComboBox31 picks the unit, and with no selection
    ''' nothing is shown. Nothing is sent while the port is closed.
    ''' </summary>
    Private Sub Button109_Click(sender As Object, e As EventArgs) Handles Button109.Click
        If SerialPort1.IsOpen Then
            write("#4" & vbCr)
            ' Val takes the leading number of the reply and gives 0 when there is none.
            Dim dCVal = Val(rx)
            Dim dCVale As Decimal = dCVal
            Select Case ComboBox31.SelectedIndex
                Case 0
                    ' Example: a reply of 253 shows as 25.3ºC.
                    dCVale = dCVale / 10
                    Label42.Text = dCVale & "ºC"
                    write("#28" & vbCr)
                    Dim dCVal5 = Val(rx)
                    Dim dCVale5 As Decimal = dCVal5
                    dCVale5 = dCVale5 / 10
                    Label28.Text = dCVale5 & "ºC"
                    Label42.Refresh()
                    Label28.Update()
                    write("#29" & vbCr)
                    Dim dCVal6 = Val(rx)
                    Dim dCVale6 As Decimal = dCVal6
                    dCVale6 = dCVale6 / 10
                    Label87.Text = dCVale6 & "ºC"
                    Label87.Refresh()
                    Label87.Update()
                    Label42.Update()
                Case 1
                    ' Tenths are converted to Fahrenheit and rounded to one decimal: 253 gives
                    ' 25.3 × 9 / 5 + 32 = 77.54, shown as 77.5ºF.
                    dCVale = (dCVale / 10) * 9 / 5 + 32
                    Label42.Text = FormatNumber(dCVale, 1)
                    Label42.Text = Label42.Text & "ºF"
                    write("#28" & vbCr)
                    Dim dCVal5 = Val(rx)
                    Dim dCVale5 As Decimal = dCVal5
                    dCVale5 = (dCVale5 / 10) * 9 / 5 + 32
                    Label28.Text = FormatNumber(dCVale5, 1)
                    Label28.Text = Label28.Text & "ºF"
                    Label28.Update()
                    write("#29" & vbCr)
                    Dim dCVal6 = Val(rx)
                    Dim dCVale6 As Decimal = dCVal6
                    dCVale6 = (dCVale6 / 10) * 9 / 5 + 32
                    Label87.Text = FormatNumber(dCVale6, 1)
                    Label87.Text = Label87.Text & "ºF"
                    Label87.Refresh()
                    Label87.Update()
                    Label42.Update()
            End Select
        End If
        Dim ua As Integer
    End Sub

    ''' <summary>
    ''' Reads the calibration memory into RichTextBox5, then asks for a file name and saves the box
    ''' there before closing the form.
    ''' </summary>
    Private Sub Button110_Click(sender As Object, e As EventArgs) Handles Button110.Click
        If Customlan = 1 Then
            Dim customini As New IniFile(My.Application.Info.DirectoryPath & "\" & "custom.ini")
            strData = customini.GetString("Info", "Memorybackupencoding", "no data")
            RTB1.Text = RTB1.Text & strData & vbCr
        Else
            RTB1.Text = RTB1.Text & "Memory backup encoding. Please wait.." & vbCr
        End If
        RTB1.Refresh()
        RichTextBox5.Clear()
        ' The bar's range equals the span of addresses read, so addr serves directly as its value.
        VProgressBar1a.Minimum = 2
        VProgressBar1a.Maximum = 200
        Dim addr As Integer = 2
        ' Reads 100 values, one per even address from 2 to 200. A comma follows each reply, so the
        ' list ends with a trailing comma, which restore drops as an empty field.
        Do While (addr <= 200)
            VProgressBar1a.Value = addr
            VProgressBar1a.Refresh()
            write("#1" & vbCr & addr & vbCr)
            RichTextBox5.Text = RichTextBox5.Text & rx & ","
            addr = addr + 2
        Loop
        If Customlan = 1 Then
            Dim customini As New IniFile(My.Application.Info.DirectoryPath & "\" & "custom.ini")
            strData = customini.GetString("Info", "Calibrationbackupfinished", "no data")
            RTB1.Text = strData & vbCr
        Else
            RTB1.Text = RTB1.Text & "Calibration backup is finished.." & vbCr & "After file export application will shutdown - please start it again" & vbCr & " Preparing for file export.." & vbCr
        End If
        RTB1.Refresh()
        Dim save As New SaveFileDialog
        save.Filter = "DrasaRex Script [*.mbf*]|*.mbf|All Files [*.*]|*.*"
        save.CheckPathExists = True
        If Customlan = 1 Then
            Dim customini As New IniFile(My.Application.Info.DirectoryPath & "\" & "custom.ini")
            strData = customini.GetString("Info", "Savebackupfile", "no data")
            save.Title = strData
        Else
            save.Title = "Save backup file "
        End If
        ' The dialog result is not checked. Cancelling leaves FileName empty, CreateText then
        ' throws, and the message is shown before the form closes.
        save.ShowDialog(Me)


        Try
            Dim sw As StreamWriter = File.CreateText(save.FileName)
            ' The box's RTF markup is saved rather than its plain text. Restore assigns it back to
            ' Rtf and reads Text, which recovers the comma list.
            sw.Write(RichTextBox5.Rtf)
            sw.Flush()
            sw.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The form closes after export whether or not the file was written, as the message above
        ' tells the user; a file that could not be written is reported first.
        Close()


    End Sub

    ''' <summary>
    ''' Loads a backup file into RichTextBox5, splits its text on commas and writes each value to
    ''' the doser with command #2.
    ''' </summary>
    Private Sub Button111_Click(sender As Object, e As EventArgs) Handles Button111.Click
        Dim open As New OpenFileDialog
        RichTextBox5.Clear()
        open.Filter = "DrasaRex Script [*.mbf*]|*.mbf|All Files [*.*]|*.*"
        open.CheckFileExists = True
        If Customlan = 1 Then
            Dim customini As New IniFile(My.Application.Info.DirectoryPath & "\" & "custom.ini")
            strData = customini.GetString("Info", "Openbackupfile", "no data")
            open.Title = strData
        Else
            open.Title = "Open backup file"
        End If
        open.ShowDialog(Me)
        Try
            ' Opening and closing the chosen file throws when nothing was chosen. A cancelled
            ' dialog therefore ends in the message and Exit Sub before anything is sent.
            open.OpenFile().Close()
            Dim reader As StreamReader = File.OpenText(open.FileName)
            Using reader
                RichTextBox5.Rtf = reader.ReadToEnd()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        RichTextBox5.Update()
        Dim backupText, fieldValue, backupTextCopy As String
        Dim fields As String()
        backupTextCopy = RichTextBox5.Text
        backupText = RichTextBox5.Text
        fields = Split(backupText, ",")
        ' Empty fields are squeezed out in place, and r ends as the index of the last kept one.
        ' For example, "12,34," splits into 12, 34 and an empty entry, giving r = 1 and fields
        ' holding 12 and 34.
        Dim r As Integer = -1
        For cyclerip = 0 To fields.Length - 1
            If fields(cyclerip) = "" Then
            Else
                r = r + 1
                fields(r) = fields(cyclerip)
            End If
        Next
        ReDim Preserve fields(r)
        Dim addr As Integer

        addr = 0

        ' The bar's range of 0 to r matches the loop counter that is used as its value.
        VProgressBar1a.Maximum = r
        VProgressBar1a.Minimum = 0

        ' Every value the file holds is sent, entry k to address 2k + 2: the 100 values of a
        ' calibration backup go to addresses 2, 4, … 200.
        For cycleri As Long = 0 To r
            VProgressBar1a.Value = cycleri
            VProgressBar1a.Update()
            fieldValue = fields(cycleri)
            addr = CInt(cycleri * 2)
            addr = addr + 2
            ' The address is appended here, but the status line below replaces RTB1's text on each
            ' pass, so only the final message remains.
            RTB1.Text = RTB1.Text & addr
            ' Command #2 carries the address and then the value, each ended by a carriage return,
            ' matching the #1 read used by the backup.
            write("#2" & vbCr & addr & vbCr & fieldValue & vbCr)
            If Customlan = 1 Then
                Dim customini As New IniFile(My.Application.Info.DirectoryPath & "\" & "custom.ini")
                strData = customini.GetString("Info", "Sendingbackup", "no data")
                RTB1.Text = strData & vbCr
            Else
                RTB1.Text = "Sending backup file to doser memory..." & vbCr
            End If

        Next

        If Customlan = 1 Then
            Dim customini As New IniFile(My.Application.Info.DirectoryPath & "\" & "custom.ini")
            strData = customini.GetString("Info", "Doserconfigurationsucces", "no data")
            RTB1.Text = strData & vbCr
        Else
            RTB1.Text = "Doser configuration successfully restored!"
        End If
    End Sub

    ''' <summary>
    ''' Disconnects and disables Button112 and Button113.
    ''' </summary>
    Private Sub Button112_Click(sender As Object, e As EventArgs) Handles Button112.Click
        disconnect()
        Button112.Enabled = False
        Button112.Update()
        Button113.Enabled = False
        Button113.Update()

    End Sub
End Class
