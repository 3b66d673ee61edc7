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
        MZEasyDataBaseSchema.My.MyProject.Forms.frmMain = Nothing
        Global.Project.SchemeTreeHelper.Project = New MZEasyDataBaseSchema.clsProject()
        Return MZEasyDataBaseSchema.My.MyProject.Forms.frmMain
    End Function

    ''' <summary>
    ''' Hands each modal window that opens from now on to the next action, in order: the actions
    ''' fill in and answer the dialogs that the code under test shows.
    ''' </summary>
    Public Sub OnDialogs(ParamArray actions As Action(Of Form)())
        Dim pending As New Queue(Of Action(Of Form))(actions)
        ' Windows already showing (such as the one whose handler opens the dialogs) are not handed on.
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If pending.Count > 0 AndAlso f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then
                                           pending.Dequeue()(f)
                                       End If
                                   Next
                                   If pending.Count = 0 Then timer.Stop()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers a message box (or closes any dialog) with this result.</summary>
    Public Function Answer(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>The control of this name on the form, however deep.</summary>
    Public Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True).First(), T)
    End Function

    ''' <summary>Starts the program as its users do, in its own process on this display.</summary>
    Public Function StartProgram(ParamArray args As String()) As Process
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(ProgramFolder, "MZEasyDataBaseSchema.exe") & """ " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False, .WorkingDirectory = ProgramFolder}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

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
