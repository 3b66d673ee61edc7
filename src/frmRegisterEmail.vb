Imports Microsoft.VisualBasic.FileIO.FileSystem

Public Class frmRegisterEmail

    Private Sub wbForm_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbForm.DocumentCompleted
        ' A page title containing "Try Again" turns Run off again, even if an earlier page had
        ' turned it on.
        If wbForm.DocumentTitle.Contains("Try Again") Then
            btnRunSoftware.Enabled = False
        ElseIf wbForm.DocumentTitle.Contains(Process.GetCurrentProcess.ProcessName) Then
            ' The page title must contain this program's process name; the file is then
            ' overwritten, not appended, with the encrypted computer name.
            WriteAllText(My.Application.Info.DirectoryPath & "\registration.ini", Project.SchemeTreeHelper.EncryptText(My.Computer.Name), False)
            btnRunSoftware.Enabled = True
        End If

    End Sub

    Private Sub frmRegisterEmail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' The page's address is the setting RegistrationPage in the program's configuration file.
        wbForm.Navigate(If(System.Configuration.ConfigurationManager.AppSettings("RegistrationPage"), "http://registration.example/Software.aspx"))
    End Sub

    Private Sub wbForm_ProgressChanged(sender As Object, e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles wbForm.ProgressChanged
        Try
            ' For example, 50 of 200 gives 25; a zero maximum makes the division produce infinity
            ' or NaN, whose conversion throws, so the handler falls back to 0.
            ProgressBarControl1.Position = (e.CurrentProgress / e.MaximumProgress) * 100
        Catch ex As Exception
            ProgressBarControl1.Position = 0
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' End stops the whole process at once, so the DialogResult is never seen by a caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End
    End Sub

    Private Sub btnRunSoftware_Click(sender As Object, e As EventArgs) Handles btnRunSoftware.Click
        ' Setting OK before Close lets the FormClosing check pass without ending the program.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmRegisterEmail_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any close that leaves DialogResult at Cancel ends the program instead of returning to
        ' the caller.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            End
        End If
    End Sub

End Class
