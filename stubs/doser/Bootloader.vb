' Stand-in for the doser device: the bootloader that takes a firmware upload (protocol.md §6).
' XMODEM checksum framing: 0x01, block k, 255-k, 128 data bytes, sum of the data mod 256.
' Block numbers run 1, 2, ... 255, 0, 1, ... (the block count modulo 256).
Public Module Bootloader

    Private Const Brace As Integer = &H7B
    Private Const Soh As Integer = &H1
    Private Const Eot As Integer = &H4
    Private Const Ack As Byte = &H6
    Private Const Nak As Byte = &H15

    ''' <summary>
    ''' The boot wait: a "{" starts an upload, any other byte is pushed back and the doser goes on
    ''' in command mode (so a #100 without an upload does no harm). An upload ends with EOT, which
    ''' gets no answer, or with a byte that cannot start a block (pushed back, image dropped).
    ''' Returns False at the end of input.
    ''' </summary>
    Public Function Run(port As Link, unit As Device) As Boolean
        Dim b = port.ReadByte()
        If b < 0 Then Return False
        If b <> Brace Then
            port.PushBack(b)
            Return True
        End If
        ' Exactly one 0x15 for the whole "{" flood.
        port.SendByte(Nak)

        Dim image As New List(Of Byte)
        Dim blocks = 0
        Dim frame(130) As Byte
        Do
            b = port.ReadByte()
            If b < 0 Then Return False
            Select Case b
                Case Brace
                    ' The rest of the flood.
                Case Soh
                    For i = 0 To 130
                        Dim d = port.ReadByte()
                        If d < 0 Then Return False
                        frame(i) = CByte(d)
                    Next
                    Dim sum = 0
                    For i = 2 To 129
                        sum += frame(i)
                    Next
                    Dim expected = (blocks + 1) Mod 256
                    If frame(0) = expected AndAlso CInt(frame(0)) + frame(1) = 255 AndAlso frame(130) = sum Mod 256 Then
                        image.AddRange(New ArraySegment(Of Byte)(frame, 2, 128))
                        blocks += 1
                        port.SendByte(Ack)
                    Else
                        port.SendByte(Nak)
                    End If
                Case Eot
                    Dim size = image.Count
                    Do While size > 0 AndAlso image(size - 1) = Link.Sub26
                        size -= 1
                    Loop
                    unit.SetFirmware(image.GetRange(0, size).ToArray())
                    Return True
                Case Else
                    port.PushBack(b)
                    Return True
            End Select
        Loop
    End Function

End Module
