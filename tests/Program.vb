Imports System.IO

''' <summary>
''' Starts Form1 the way the program does (Show runs Form1_Load) and pumps its messages.
''' </summary>
Friend Module Program

    Friend ReadOnly AppFolder As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)

    ''' <summary>Removes the INI files that earlier runs left, as on a first start.</summary>
    Friend Sub FirstStart()
        For Each name As String In {"language.ini", "MIREREX.ini", "MIREREX2.ini"}
            File.Delete(Path.Combine(AppFolder, name))
        Next
    End Sub

    Friend Function StartForm() As Form1
        Dim form As New Form1()
        form.Show()
        Pump()
        Return form
    End Function

    ''' <summary>Lets timers and queued messages run for the given time.</summary>
    Friend Sub Pump(Optional ByVal milliseconds As Integer = 50)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

End Module
