' Stand-in for the doser device: the folder where it shows tests what it holds.
' registers.txt: "addr=value" per written register, sorted by address; clock.txt: the clock last
' set by #3 ("2026-12-15 10:20:30", empty before); names.txt: "device=", "pump1=".."pump5=";
' firmware.bin: the last uploaded image, padding stripped.
Imports System.IO
Imports System.Text

Public Class StateFolder

    Public ReadOnly Folder As String

    ''' <summary>DOSER_STATE, else the port path (DOSER_PORT, else $TMPDIR/doser-pty) plus ".state".</summary>
    Public Sub New()
        Dim chosen = Environment.GetEnvironmentVariable("DOSER_STATE")
        If String.IsNullOrEmpty(chosen) Then
            Dim port = Environment.GetEnvironmentVariable("DOSER_PORT")
            If String.IsNullOrEmpty(port) Then
                Dim temp = Environment.GetEnvironmentVariable("TMPDIR")
                If String.IsNullOrEmpty(temp) Then temp = "/tmp"
                port = temp & "/doser-pty"
            End If
            chosen = port & ".state"
        End If
        Folder = chosen
        Directory.CreateDirectory(Folder)
        ' A fresh device: no image from an earlier run.
        File.Delete(Path.Combine(Folder, "firmware.bin"))
    End Sub

    Public Sub Save(unit As Device)
        Dim registers As New StringBuilder()
        For Each pair In unit.Written
            registers.Append(pair.Key).Append("="c).Append(Device.FormatValue(pair.Value)).Append(vbLf)
        Next
        Write("registers.txt", registers.ToString())
        Write("clock.txt", If(unit.Clock = "", "", unit.Clock & vbLf))
        Dim names As New StringBuilder()
        names.Append("device=").Append(unit.DeviceName).Append(vbLf)
        For pump = 1 To 5
            names.Append("pump").Append(pump).Append("="c).Append(unit.LiquidNames(pump - 1)).Append(vbLf)
        Next
        Write("names.txt", names.ToString())
    End Sub

    Public Sub SaveFirmware(image As Byte())
        File.WriteAllBytes(Path.Combine(Folder, "firmware.bin"), image)
    End Sub

    ' Latin-1, so each character is the byte the program sent.
    Private Sub Write(name As String, text As String)
        File.WriteAllText(Path.Combine(Folder, name), text, Encoding.GetEncoding(28591))
    End Sub

End Class
