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
        ' Earlier tests' forms are finalized here rather than while this one is built.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Dim form As New Form1()
        form.Show()
        Pump()
        Return form
    End Function

    ''' <summary>Starts Form1 and connects it to the stand-in with Connect, as the user does.</summary>
    Friend Function Connect(ByVal doser As DoserStandIn) As Form1
        Dim form As Form1 = StartForm()
        form.ComboBox1.Text = doser.Port
        Click(form.Button2)
        Return form
    End Function

    ''' <summary>Writes a register through the service tools' Write register (Button106).</summary>
    Friend Sub WriteRegister(ByVal form As Form1, ByVal address As Integer, ByVal value As Integer)
        form.TextBox13.Text = address.ToString()
        form.TextBox14.Text = value.ToString()
        Click(form.Button106)
    End Sub

    ''' <summary>Brings the tab that holds the control to the front, then clicks it.</summary>
    Friend Sub Click(ByVal button As Control)
        Dim parent As Control = button.Parent
        Do Until parent Is Nothing OrElse TypeOf parent Is TabPage
            parent = parent.Parent
        Loop
        If parent IsNot Nothing Then CType(parent.Parent, TabControl).SelectedTab = CType(parent, TabPage)
        Pump()
        If TypeOf button Is Button Then
            CType(button, Button).PerformClick()
        Else
            button.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
        End If
        Pump()
    End Sub

    ''' <summary>The texts of the message boxes that ClickAnswering answered, in order.</summary>
    Friend ReadOnly Messages As New List(Of String)
    Private answered As Form

    ''' <summary>
    ''' Clicks the control and answers the file dialog it opens with the path (Nothing cancels it),
    ''' from a timer started before the click; later ticks answer each message box, such as the
    ''' question whether to replace the file, with its default button and keep its text.
    ''' </summary>
    Friend Sub ClickAnswering(ByVal button As Control, ByVal path As String)
        ' Mono's file dialog opens on the desktop folder and refuses every name while it is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Messages.Clear()
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub() AnswerDialog(path)
        answer.Start()
        Click(button)
        answer.Dispose()
    End Sub

    Private Sub AnswerDialog(ByVal path As String)
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.AcceptButton IsNot Nothing)
        If dialog Is Nothing OrElse dialog Is answered Then Return
        answered = dialog
        ' Under Mono a message box is a Form that keeps its text in this field.
        Dim text As Reflection.FieldInfo = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim choice As IButtonControl = dialog.AcceptButton
        If text IsNot Nothing Then
            Messages.Add(CStr(text.GetValue(dialog)))
        ElseIf path Is Nothing Then
            choice = dialog.CancelButton
        Else
            For Each box As ComboBox In AllControls(dialog).OfType(Of ComboBox)()
                If box.DropDownStyle = ComboBoxStyle.DropDown Then box.Text = path
            Next
        End If
        dialog.BeginInvoke(New MethodInvoker(AddressOf choice.PerformClick))
    End Sub

    Private Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each inner As Control In AllControls(child)
                Yield inner
            Next
        Next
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
