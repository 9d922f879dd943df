' Stand-in for the doser device: the serial link, as raw bytes on standard input and output.
' socat joins these two streams to a pseudo-terminal, so no text encoding is applied anywhere:
' each character of a reply is sent as one byte (0..255) and each byte read becomes one character.
Imports System.IO
Imports System.Text

Public Class Link

    Public Const Sub26 As Byte = 26

    Private ReadOnly input As Stream = Console.OpenStandardInput()
    Private ReadOnly output As Stream = Console.OpenStandardOutput()
    Private ReadOnly buffer(4095) As Byte
    Private count As Integer
    Private position As Integer
    Private pushedBack As Integer = -1

    ''' <summary>The next byte, or -1 at the end of input.</summary>
    Public Function ReadByte() As Integer
        If pushedBack >= 0 Then
            Dim b = pushedBack
            pushedBack = -1
            Return b
        End If
        If position >= count Then
            count = input.Read(buffer, 0, buffer.Length)
            position = 0
            If count <= 0 Then
                count = 0
                Return -1
            End If
        End If
        position += 1
        Return buffer(position - 1)
    End Function

    ''' <summary>Makes b the next byte ReadByte returns (one byte at most).</summary>
    Public Sub PushBack(b As Integer)
        pushedBack = b
    End Sub

    ''' <summary>
    ''' One CR-terminated line without its CR; LF bytes are dropped. Returns Nothing at the end of
    ''' input (a last line without CR is dropped too).
    ''' </summary>
    Public Function ReadLine() As String
        Dim line As New StringBuilder()
        Do
            Dim b = ReadByte()
            If b < 0 Then Return Nothing
            If b = 13 Then Return line.ToString()
            If b <> 10 Then line.Append(ChrW(b))
        Loop
    End Function

    ''' <summary>Sends text followed by the 0x1A terminator, then flushes.</summary>
    Public Sub Reply(text As String)
        Dim bytes(text.Length) As Byte
        For i = 0 To text.Length - 1
            bytes(i) = CByte(AscW(text(i)) And &HFF)
        Next
        bytes(text.Length) = Sub26
        output.Write(bytes, 0, bytes.Length)
        output.Flush()
    End Sub

    ''' <summary>Sends one byte (the bootloader's 0x06 / 0x15), then flushes.</summary>
    Public Sub SendByte(b As Byte)
        output.WriteByte(b)
        output.Flush()
    End Sub

End Class
