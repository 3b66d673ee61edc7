' Collects a new project's folder, title, database name, description and solution file, then
' stores a new clsProject in Global.Project.SchemeTreeHelper.Project. The folder and solution
' boxes are filled through picker dialogs opened by their editor buttons. A caller can treat
' DialogResult OK as meaning the project has already been assigned.
Imports DevExpress.XtraEditors
Public Class frmNewProject
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' Description and solution may be left empty; only these three fields are required, and
        ' whitespace-only text counts as empty.
        If txtDataBaseName.Text.Trim = String.Empty Or txtPath.Text.Trim = String.Empty Or txtTitle.Text.Trim = String.Empty Then
            XtraMessageBox.Show("Not Insert All Value", "Warning!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The project folder is path, then title, with a trailing backslash: "C:\Work" and
            ' "Demo" give "C:\Work\Demo\". The values are passed untrimmed.
            Global.Project.SchemeTreeHelper.Project = New clsProject(txtPath.Text & "\" & txtTitle.Text & "\", txtTitle.Text, txtDataBaseName.Text, txtDescription.Text, txtSolution.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtPath_ButtonClick(sender As System.Object, e As Controls.ButtonPressedEventArgs) Handles txtPath.ButtonClick
        Dim myPathFinder As New System.Windows.Forms.FolderBrowserDialog
        If myPathFinder.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPath.Text = myPathFinder.SelectedPath
        End If
    End Sub

    Private Sub txtSolution_ButtonClick(sender As System.Object, e As Controls.ButtonPressedEventArgs) Handles txtSolution.ButtonClick
        Dim myFileFinder As New System.Windows.Forms.OpenFileDialog
        With myFileFinder
            ' Offers .sln files first, with an all-files fallback.
            .Filter = "Visual Studio Solution|*.sln|All Files|*.*"
            .Multiselect = False
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtSolution.Text = .FileName
            End If
        End With
    End Sub
End Class
