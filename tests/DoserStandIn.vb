Imports System.IO

''' <summary>
''' Starts stubs/doser.sh (the doser stand-in behind a pseudo-terminal) in a folder of its own and
''' reads what the stand-in holds from its state folder.
''' </summary>
Public Class DoserStandIn
    Implements IDisposable

    Public ReadOnly Port As String
    Public ReadOnly State As String
    Private ReadOnly socat As Process

    Public Sub New()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "doser-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Port = Path.Combine(folder, "pty")
        State = Path.Combine(folder, "state")
        Dim script As String = Path.GetFullPath(Path.Combine(AppFolder, "..", "..", "..", "..", "stubs", "doser.sh"))
        Dim start As New ProcessStartInfo("bash", """" & script & """")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        start.EnvironmentVariables("DOSER_PORT") = Port
        start.EnvironmentVariables("DOSER_STATE") = State
        socat = Process.Start(start)
        Dim until As Date = Now.AddSeconds(20)
        Do Until File.Exists(Port) AndAlso File.Exists(Path.Combine(State, "registers.txt"))
            If Now > until Then Throw New TimeoutException("The doser stand-in did not start.")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The value the stand-in holds for a register that was written, or Nothing.</summary>
    Public Function Register(ByVal address As Integer) As String
        For Each line As String In File.ReadAllLines(Path.Combine(State, "registers.txt"))
            If line.StartsWith(address & "=") Then Return line.Substring(line.IndexOf("="c) + 1)
        Next
        Return Nothing
    End Function

    ''' <summary>Stops the stand-in, so that it stays silent like an unplugged or hung doser.</summary>
    Public Sub Silence()
        Process.Start("kill", "-STOP " & socat.Id).WaitForExit()
    End Sub

    Public Function StateFile(ByVal name As String) As String
        Return Path.Combine(State, name)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not socat.HasExited Then socat.Kill()
        socat.WaitForExit()
    End Sub

End Class

''' <summary>Test classes that talk to the doser inherit this: each test gets a stand-in of its own.</summary>
Public MustInherit Class WithDoser
    Implements IDisposable

    Protected ReadOnly doser As New DoserStandIn()

    Public Sub Dispose() Implements IDisposable.Dispose
        doser.Dispose()
    End Sub

End Class
