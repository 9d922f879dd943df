' Stand-in for the doser device: the register store and the commands (docs: protocol.md §3-§5).
Imports System.Globalization

Public Class Device

    Public Const Revision As String = "1.05"

    ' Registers written by #2 or changed by an action; every other address reads its default.
    Public ReadOnly Written As New SortedDictionary(Of Integer, Double)
    Public DeviceName As String = ""
    Public ReadOnly LiquidNames() As String = {"", "", "", "", ""}
    Public Clock As String = ""
    Public Firmware As Byte() = Nothing

    ' Set by #100: the main loop goes to the bootloader after the reply.
    Public ResetRequested As Boolean

    Private ReadOnly state As StateFolder
    Private ReadOnly started As DateTime = DateTime.Now
    Private highest As Integer = 262
    Private lowest As Integer = 241
    Private ReadOnly dcPumpStart() As DateTime = {DateTime.MinValue, DateTime.MinValue}
    Private calibrationPump As Integer = -1

    Public Sub New(state As StateFolder)
        Me.state = state
        state.Save(Me)
    End Sub

    ''' <summary>How many argument lines follow the code line (protocol.md §1 "Fields").</summary>
    Public Shared Function ArgumentCount(code As String) As Integer
        Select Case code.Trim().ToUpperInvariant()
            Case "#1", "#87"
                Return 1
            Case "#2", "#8", "#9", "#10", "#11", "#12"
                Return 2
            Case "#3"
                Return 6
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>Carries out one request and returns its reply (without the 0x1A).</summary>
    Public Function Execute(code As String, args As String()) As String
        Dim reply = "OK"
        Dim changed = True
        Select Case code.Trim().ToUpperInvariant()
            Case "#1"
                reply = FormatValue(Read(ToAddress(args(0))))
                changed = False
            Case "#2"
                WriteRegister(ToAddress(args(0)), ParseNumber(args(1)))
            Case "#3"
                Dim n = Array.ConvertAll(args, Function(a) ToInteger(ParseNumber(a)))
                Clock = String.Format(CultureInfo.InvariantCulture, "{0:0000}-{1:00}-{2:00} {3:00}:{4:00}:{5:00}",
                                      2000 + n(0), n(1), n(2), n(3), n(4), n(5))
            Case "#4", "#106"
                reply = Temperature().ToString(CultureInfo.InvariantCulture)
                changed = False
            Case "#28"
                Temperature()
                reply = highest.ToString(CultureInfo.InvariantCulture)
                changed = False
            Case "#29"
                Temperature()
                reply = lowest.ToString(CultureInfo.InvariantCulture)
                changed = False
            Case "#8", "#9", "#10", "#11", "#12"
                LiquidNames(CInt(code.Trim().Substring(1)) - 8) = args(0)
            Case "#13"
                reply = Summary()
                changed = False
            Case "#23"
                reply = Written.Count.ToString(CultureInfo.InvariantCulture)
                changed = False
            Case "#87"
                DeviceName = args(0)
                reply = "Name set: " & DeviceName
            Case "#88"
                reply = Revision
                changed = False
            Case "#91"
                reply = "doser"
                changed = False
            Case "#100"
                ' The store survives; only the runtime state goes.
                dcPumpStart(0) = DateTime.MinValue
                dcPumpStart(1) = DateTime.MinValue
                calibrationPump = -1
                ResetRequested = True
                reply = "Resetting..."
                changed = False
            Case "#108"
                calibrationPump = ToInteger(Read(1676))
            Case "#161"
                FillSchedule(ToInteger(Read(1670)), ToInteger(Read(1672)), ToInteger(Read(1674)))
            Case "#202"
                ' Lamp leftover "light test": the program waits for exactly this text.
                reply = "Resetting..."
                changed = False
            Case "ATI1"
                reply = "Doser stand-in, firmware " & Revision & If(DeviceName = "", "", ", name " & DeviceName)
                changed = False
            Case Else
                changed = False
        End Select
        If changed Then state.Save(Me)
        Return reply
    End Function

    ''' <summary>Called by the bootloader when an upload ends.</summary>
    Public Sub SetFirmware(image As Byte())
        Firmware = image
        state.SaveFirmware(image)
    End Sub

    Public Function Read(address As Integer) As Double
        Dim value As Double
        If Written.TryGetValue(address, value) Then Return value
        Return DefaultValue(address)
    End Function

    ''' <summary>Stores a value, then runs the action the write triggers, if any.</summary>
    Private Sub WriteRegister(address As Integer, value As Double)
        Written(address) = value
        Select Case address
            Case 510
                If value = 1 Then Dose(ToInteger(Read(512)), Read(620))
            Case 120, 122
                ' DC pump 1 / 2: 1 starts it, 0 stops it; the run time in tenths of a second goes
                ' into 94 / 90, as Button130 reads it.
                Dim pump = (address - 120) \ 2
                If value = 1 Then
                    dcPumpStart(pump) = DateTime.Now
                ElseIf value = 0 AndAlso dcPumpStart(pump) <> DateTime.MinValue Then
                    Dim tenths = Math.Max(1, Math.Round((DateTime.Now - dcPumpStart(pump)).TotalSeconds * 10))
                    Written(If(pump = 0, 94, 90)) = tenths
                    dcPumpStart(pump) = DateTime.MinValue
                End If
        End Select
    End Sub

    ''' <summary>Manual dose of ml on pump 1..5: counts it as dosed today and takes it from the container.</summary>
    Private Sub Dose(pump As Integer, ml As Double)
        If pump >= 1 AndAlso pump <= 5 Then
            Dim today = 1720 + 2 * (pump - 1)
            Dim left = 520 + 2 * (pump - 1)
            Written(today) = Math.Round(Read(today) + ml * 100, 6)
            Written(left) = Math.Max(0, Math.Round(Read(left) - ml * 10, 6))
        End If
        Written(510) = 0
    End Sub

    ''' <summary>#161: count slots from startMinute, 1440/count minutes apart, the rest of the 25 slots 1500.</summary>
    Private Sub FillSchedule(page As Integer, count As Integer, startMinute As Integer)
        If page < 200 OrElse page > 400 OrElse page Mod 50 <> 0 OrElse count < 1 Then Return
        For slot = 0 To 24
            Dim minute = 1500
            If slot < count Then minute = ((startMinute + slot * 1440 \ count) Mod 1440 + 1440) Mod 1440
            Written(page + 2 * slot) = minute
        Next
    End Sub

    ''' <summary>Simulated water temperature in tenths of °C (249..259); keeps highest/lowest up to date.</summary>
    Private Function Temperature() As Integer
        Dim seconds = (DateTime.Now - started).TotalSeconds
        Dim now = 254 + CInt(Math.Round(5 * Math.Sin(2 * Math.PI * seconds / 600)))
        highest = Math.Max(highest, now)
        lowest = Math.Min(lowest, now)
        Return now
    End Function

    Private Function Summary() As String
        Dim dosed = New List(Of String)
        For pump = 1 To 5
            dosed.Add(FormatValue(Read(1720 + 2 * (pump - 1)) / 100))
        Next
        Return "EEPROM " & Written.Count & " regs, lock " & FormatValue(Read(2)) &
               ", dosed today " & String.Join("/", dosed) & " ml" &
               If(calibrationPump >= 0, ", calibrating pump " & (calibrationPump + 1), "") &
               If(Firmware Is Nothing, "", ", upload " & Firmware.Length & " bytes")
    End Function

    ''' <summary>Power-on values (protocol.md §5): plausible and never 0 where the program divides.</summary>
    Public Shared Function DefaultValue(address As Integer) As Double
        Select Case address
            Case 2 : Return 1
            Case 110 To 118 : Return 150
            Case 140 To 148 : Return 300
            Case 150 : Return 10
            Case 152 To 158 : Return 100
            Case 160 To 168, 580 To 588 : Return 1
            Case 200 To 248, 250 To 298, 300 To 348, 350 To 398, 400 To 448
                Return If(address Mod 50 = 0, 480, 1500)
            Case 520 To 538 : Return 10000
            Case 546 : Return 250
            Case 548 : Return 270
            Case 74 : Return 100
            Case 76 : Return 10
            Case 90, 94 : Return 400
            Case 128, 540, 898, 1756 : Return 10
            Case 126 : Return 50
            Case 1650 : Return 0
            Case 1040 : Return 12
            Case 1042 : Return 30
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>
    ''' Lenient number: optional sign, digits, one "." or "," as decimal separator; stops at the
    ''' first other character, like Val. No digits gives 0.
    ''' </summary>
    Public Shared Function ParseNumber(text As String) As Double
        Dim s = text.Trim()
        Dim number As New System.Text.StringBuilder()
        Dim i = 0
        If i < s.Length AndAlso (s(i) = "-"c OrElse s(i) = "+"c) Then
            If s(i) = "-"c Then number.Append("-"c)
            i += 1
        End If
        Dim digits = 0
        Dim point = False
        Do While i < s.Length
            If s(i) >= "0"c AndAlso s(i) <= "9"c Then
                number.Append(s(i))
                digits += 1
            ElseIf (s(i) = "."c OrElse s(i) = ","c) AndAlso Not point Then
                number.Append("."c)
                point = True
            Else
                Exit Do
            End If
            i += 1
        Loop
        Dim value As Double
        If digits = 0 OrElse Not Double.TryParse(number.ToString().TrimEnd("."c), NumberStyles.Float,
                                                 CultureInfo.InvariantCulture, value) Then Return 0
        Return value
    End Function

    Private Shared Function ToAddress(text As String) As Integer
        Return ToInteger(ParseNumber(text))
    End Function

    ''' <summary>Rounded to an Integer; out of range gives 0.</summary>
    Private Shared Function ToInteger(value As Double) As Integer
        If Math.Abs(value) > Integer.MaxValue Then Return 0
        Return CInt(Math.Round(value))
    End Function

    ''' <summary>Plain decimal: no fraction part if whole, "." as separator otherwise.</summary>
    Public Shared Function FormatValue(value As Double) As String
        If value = Math.Round(value) AndAlso Math.Abs(value) < 1.0E+15 Then
            Return CLng(value).ToString(CultureInfo.InvariantCulture)
        End If
        Return value.ToString("0.##########", CultureInfo.InvariantCulture)
    End Function

End Class
