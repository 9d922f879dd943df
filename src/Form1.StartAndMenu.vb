' Loads and saves the form's settings and handles its menu commands. At load it lists the serial
' ports, fills ListBox1 with 40 default rows, and restores the port name, the tcrit flag and five
' liquid names from MIREREX.ini and the language from language.ini. It then sets the schedule
' fields and arrays to their defaults. At closing, the same values go back to the ini files. The
' fields portcomname and enable_tcrit carry these settings from load to closing, and closing the
' form from the menu leads into the saving handler.
Option Compare Text

Imports System.IO.Ports
Imports System.Threading
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient
Imports VIBlend.Utilities

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blocks the calling thread for time milliseconds; called from the UI thread, the form does
    ''' not repaint meanwhile.
    ''' </summary>
    Sub pause(ByVal time As Integer)
        Threading.Thread.Sleep(time)
    End Sub

    ''' <summary>
    ''' Any failed write jumps to bledy, which shows the message and skips the remaining writes;
    ''' e.Cancel is never set, so the form still closes.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        On Error GoTo bledy
        Dim oIniFile As New IniFile(My.Application.Info.DirectoryPath & "\language.ini")
        ' The language index is also written to the MIREREX files, but Form1_Load reads the
        ' language only from language.ini.
        oIniFile.WriteString("Settings", "language", CType(ComboBox44.SelectedIndex, String))

        Dim IniFileI As IniFile
        ' A value of 0 in NumericUpDown42 saves to MIREREX.ini and any other value to
        ' MIREREX2.ini. Form1_Load only ever reads MIREREX.ini.
        If NumericUpDown42.Value = 0 Then
            IniFileI = New IniFile(My.Application.Info.DirectoryPath & "\MIREREX.ini")
            ' An empty port name is stored as the text "null"; Form1_Load puts that text back into
            ' portcomname and ComboBox1 unchanged.
            If portcomname = "" Then portcomname = "null"
            IniFileI.WriteString("Settings", "Comportname", portcomname)
            ' Stored as digits so that Val in Form1_Load turns it back into the same number.
            IniFileI.WriteString("Settings", "Enable_tcrit", CType(enable_tcrit, String))
            IniFileI.WriteString("Settings", "liquid1", Me.Label159.Text)
            ' Update only repaints the label and has no effect on what is saved.
            Me.Label159.Update()
            IniFileI.WriteString("Settings", "liquid2", Me.Label160.Text)
            Me.Label160.Update()
            IniFileI.WriteString("Settings", "liquid3", Me.Label161.Text)
            Me.Label161.Update()
            IniFileI.WriteString("Settings", "liquid4", Me.Label162.Text)
            Me.Label162.Update()
            IniFileI.WriteString("Settings", "liquid5", Me.Label163.Text)
            Me.Label163.Update()
            IniFileI.WriteString("Settings", "language", CType(ComboBox44.SelectedIndex, String))
        Else
            IniFileI = New IniFile(My.Application.Info.DirectoryPath & "\MIREREX2.ini")
            If portcomname = "" Then portcomname = "null"
            IniFileI.WriteString("Settings", "Comportname", portcomname)
            IniFileI.WriteString("Settings", "Enable_tcrit", CType(enable_tcrit, String))
            IniFileI.WriteString("Settings", "liquid1", Me.Label159.Text)
            Me.Label159.Update()
            IniFileI.WriteString("Settings", "liquid2", Me.Label160.Text)
            Me.Label160.Update()
            IniFileI.WriteString("Settings", "liquid3", Me.Label161.Text)
            Me.Label161.Update()
            IniFileI.WriteString("Settings", "liquid4", Me.Label162.Text)
            Me.Label162.Update()
            IniFileI.WriteString("Settings", "liquid5", Me.Label163.Text)
            Me.Label163.Update()
            IniFileI.WriteString("Settings", "language", CType(ComboBox44.SelectedIndex, String))
        End If
        ' Keeps the normal path from falling into the handler below.
        Exit Sub
bledy: ' error handling 
        MsgBox(Err.Description)
        Err.Clear()
    End Sub

    Sub scrolldown()
        On Error GoTo bledy
        ' Moves the caret after the last character of RTB1 and scrolls it into view.
        RTB1.SelectionStart = RTB1.Text.Length
        RTB1.ScrollToCaret()
        Exit Sub
bledy:
        MsgBox(Err.Description)
        Err.Clear()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set first thing in Load, before any other form setup.
        Licensing.LicenseContent = "YOUR_VIBLEND_LICENSE_KEY"
        ' Double buffering cuts flicker when the many labels below are repainted one after
        ' another.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.Timer1.Enabled = True
        Me.DoubleBuffered = True



        Me.Text = My.Application.Info.Title & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        ' Port names are read once here, so a port plugged in later does not appear without
        ' restarting.
        Dim serjalporty As String() = System.IO.Ports.SerialPort.GetPortNames()
        For Each port As String In serjalporty
            ComboBox1.Items.Add(port)
        Next

        ListBox1.Items.Clear()
        ' A Byte is enough because both loops that use i stop at 40.
        Dim i As Byte
        Dim rowText As String
        For i = 1 To 40
            ' For i = 7 this gives "07   00:00   23:59   " followed by eight "100" fields, each
            ' separated by three spaces.
            rowText = Format(i, "00") & "   00:00   23:59   " _
                 & Format(100, "000") & "   " _
                 & Format(100, "000") & "   " _
                 & Format(100, "000") & "   " _
                 & Format(100, "000") & "   " _
                 & Format(100, "000") & "   " _
                 & Format(100, "000") & "   " _
                 & Format(100, "000") & "   " _
                 & Format(100, "000")
            ListBox1.Items.Add(rowText)
        Next

        ' A missing file or key yields "no data", which is then shown in the controls as it
        ' stands.
        Dim LoadIniFile As New IniFile(My.Application.Info.DirectoryPath & "\MIREREX.ini")
        Dim value As String = LoadIniFile.GetString("Settings", "Comportname", "no data")
        portcomname = value
        ' Setting Text displays the name even if it is not among the ports just listed.
        ComboBox1.Text = value

        value = LoadIniFile.GetString("Settings", "Enable_tcrit", "no data")
        ' Val("no data") is 0, so a missing flag loads as 0, and "1" loads as 1.
        enable_tcrit = CType(Val(value), Byte)

        ' Each liquid name is copied through TextBox12 into a checkbox and several labels; after
        ' the fifth block TextBox12 is left holding the liquid5 name.
        value = LoadIniFile.GetString("Settings", "liquid1", "no data")
        Label159.Text = value
        TextBox12.Text = value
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

        value = LoadIniFile.GetString("Settings", "liquid2", "no data")
        Label160.Text = value
        TextBox12.Text = value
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

        value = LoadIniFile.GetString("Settings", "liquid3", "no data")
        Label161.Text = value
        TextBox12.Text = value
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

        value = LoadIniFile.GetString("Settings", "liquid4", "no data")
        Label162.Text = value
        TextBox12.Text = value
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

        value = LoadIniFile.GetString("Settings", "liquid5", "no data")
        Label163.Text = value
        TextBox12.Text = value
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

        Dim LoadIniFile2 As New IniFile(My.Application.Info.DirectoryPath & "\language.ini")

        ' Read before the existence check; when the file is missing the value is simply not used
        ' and ComboBox44 keeps its designer selection.
        value = LoadIniFile2.GetString("Settings", "language", "no data")
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\language.ini") Then
            Label164.Text = value
            langvalue = value
            ' With Option Compare Text the string is converted to a number for the comparison;
            ' Customlan is set only for index 1, index 2 calls french(), and any other index keeps
            ' the designer texts.
            If value = 1 Then Customlan = 1
            If value = 1 Then polish()
            If value = 2 Then french()
            ' Set after the language call, which rebuilds the list. The string is converted
            ' implicitly to an index, so the stored value must be numeric text.
            ComboBox44.SelectedIndex = value
        End If


        ' All twelve fields start at 100, the same figure as the value columns of the default
        ' ListBox1 rows.
        styczen = 100
        luty = 100
        marzec = 100
        kwiecien = 100
        maj = 100
        czerwiec = 100
        lipiec = 100
        sierpien = 100
        wrzesien = 100
        pazdziernik = 100
        listopad = 100
        grudzien = 100

        ' Only entries 1 to 31 are set; entry 0 is left untouched.
        For i = 1 To 31
            monthday(i) = 100
        Next

        ' The 40 entries match the 40 rows added to ListBox1, each starting with time 0 and level
        ' 100.
        For i = 1 To 40
            timeofday(i) = 0
            levelofday(i) = 100
        Next


    End Sub

#Region "menustrip items event handlers "

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Close raises FormClosing, so exiting from the menu also saves the settings.
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Show opens the form without blocking, so the main form stays usable meanwhile.
        firmware.Show()
    End Sub

    Private Sub TechnicalSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnicalSupportToolStripMenuItem.Click
        Dim browserProcess As New Process()
        With browserProcess
            ' Mono does not hand a URL to the desktop's opener by itself, so the shell's opener is
            ' started with the address, which shows it in the default browser.
            .StartInfo.FileName = "xdg-open"
            .StartInfo.Arguments = "http://www.ledvendor.example/"
            ' The process is not waited for; the click returns as soon as the opener has been
            ' started.
            .Start()
        End With
    End Sub

#End Region

End Class
