Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Helpers that drive the program the way a user does.</summary>
Friend Module TestSupport
    ''' <summary>The folder the program and its files are built into for the tests.</summary>
    Public ReadOnly Property ProgramFolder As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    ''' <summary>A fresh main form and an empty project, as at a start with no project.</summary>
    Public Function NewMainForm() As MZEasyDataBaseSchema.frmMain
        ' Dialog watchers that an earlier test left waiting must not answer this test's dialogs.
        For Each timer As System.Windows.Forms.Timer In s_Watchers.ToList()
            timer.Dispose()
        Next
        s_Watchers.Clear()
        MZEasyDataBaseSchema.My.MyProject.Forms.frmMain = Nothing
        Global.Project.SchemeTreeHelper.Project = New MZEasyDataBaseSchema.clsProject()
        Return MZEasyDataBaseSchema.My.MyProject.Forms.frmMain
    End Function

    ''' <summary>
    ''' Hands each modal window that opens from now on to the next action, in order: the actions
    ''' fill in and answer the dialogs that the code under test shows.
    ''' </summary>
    Public Sub OnDialogs(ParamArray actions As Action(Of Form)())
        ' Windows already open (the one whose action made this call, say) are not handed on.
        WatchDialogs(New Queue(Of Action(Of Form))(actions), New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)))
    End Sub

    ' A timer does not tick again while its own Tick runs, so each dialog gets a new timer that
    ' already watches for the next one before the action (which may open it) runs.
    Private Sub WatchDialogs(pending As Queue(Of Action(Of Form)), seen As HashSet(Of Form))
        If pending.Count = 0 Then Return
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        s_Watchers.Add(timer)
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f))
                                   If dialog Is Nothing Then Return
                                   timer.Dispose()
                                   s_Watchers.Remove(timer)
                                   seen.Add(dialog)
                                   Dim action As Action(Of Form) = pending.Dequeue()
                                   WatchDialogs(pending, seen)
                                   action(dialog)
                               End Sub
        timer.Start()
    End Sub

    Private ReadOnly s_Watchers As New List(Of System.Windows.Forms.Timer)

    ''' <summary>Clicks a button of the main form, which the tests never show.</summary>
    Public Sub Press(button As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers a message box (or closes any dialog) with this result.</summary>
    Public Function Answer(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Types a file's full path into a file dialog and accepts it.</summary>
    Public Function ChooseFile(fileName As String) As Action(Of Form)
        Return Sub(f)
                   AllControls(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) New Control() {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' One tick of the main form's timer: the tree is copied into the project, and the title,
    ''' counts and ribbon state are refreshed.
    ''' </summary>
    Public Sub Tick(main As MZEasyDataBaseSchema.frmMain)
        GetType(System.Windows.Forms.Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.tmrTimer, {EventArgs.Empty})
    End Sub

    ''' <summary>The control of this name on the form, however deep.</summary>
    Public Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True).First(), T)
    End Function

    ''' <summary>
    ''' Starts the program as its users do, in its own process on this display, with Mono writing
    ''' each call of the traced method (inlining off, so that no call is skipped) and its arguments
    ''' to the process's output.
    ''' </summary>
    Public Function StartProgram(traced As String, ParamArray args As String()) As Process
        Dim info As New ProcessStartInfo("mono", "-O=-inline --trace=M:" & traced & " """ & Path.Combine(ProgramFolder, "MZEasyDataBaseSchema.exe") & """ " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = ProgramFolder}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

    ''' <summary>Starts the program, waits for a window, ends it and returns the trace of the method.</summary>
    Public Function TracedStart(traced As String, window As String) As String
        Using program As Process = StartProgram(traced)
            Try
                Assert.True(WaitForWindow(window))
            Finally
                program.Kill()
            End Try
            Return program.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>The record a successful registration leaves beside the program.</summary>
    Public Sub WriteRegistrationRecord()
        File.WriteAllText(Path.Combine(ProgramFolder, "registration.ini"), Global.Project.SchemeTreeHelper.EncryptText(Environment.MachineName))
    End Sub

    ''' <summary>Waits until a window whose title holds this text is on the display.</summary>
    Public Function WaitForWindow(title As String, Optional seconds As Integer = 30) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        While Now < until
            Dim info As New ProcessStartInfo("xdotool", "search --name """ & title & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Using p As Process = Process.Start(info)
                Dim found As String = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If found.Trim <> "" Then Return True
            End Using
            Thread.Sleep(500)
        End While
        Return False
    End Function

    ''' <summary>Presses a key in the window that has the keyboard focus.</summary>
    Public Sub PressKey(key As String)
        Process.Start(New ProcessStartInfo("xdotool", "key " & key) With {.UseShellExecute = False}).WaitForExit()
    End Sub
End Module
