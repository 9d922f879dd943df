' Stand-in for the doser device: reads requests on standard input and answers on standard output.
' A request is CR-separated fields: a code line (#1, #2, #91, ATI1, ...) and its argument lines.
' Each request gets exactly one reply, ending in 0x1A; nothing is ever sent unasked.
Public Module Program

    Public Function Main() As Integer
        Dim port As New Link()
        Dim unit As New Device(New StateFolder())
        Dim booting = False
        Do
            If booting Then
                booting = False
                If Not Bootloader.Run(port, unit) Then Exit Do
            End If

            ' Waiting for a code line: empty lines are skipped, and a "{" means an upload.
            Dim first = port.ReadByte()
            If first < 0 Then Exit Do
            If first = 13 OrElse first = 10 Then Continue Do
            port.PushBack(first)
            If first = &H7B Then
                booting = True
                Continue Do
            End If

            Dim code = port.ReadLine()
            If code Is Nothing Then Exit Do
            Dim args(Device.ArgumentCount(code) - 1) As String
            For i = 0 To args.Length - 1
                args(i) = port.ReadLine()
                If args(i) Is Nothing Then Return 0
            Next

            Dim reply As String
            Try
                reply = unit.Execute(code, args)
            Catch ex As Exception
                Console.Error.WriteLine("doser: " & code.Trim() & ": " & ex.Message)
                reply = "Err"
            End Try
            port.Reply(reply)

            If unit.ResetRequested Then
                unit.ResetRequested = False
                booting = True
            End If
        Loop
        Return 0
    End Function

End Module
