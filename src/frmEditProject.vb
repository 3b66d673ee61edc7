Imports DevExpress.XtraEditors
Imports Project

''' <summary>Shows the open project's details and puts the changed ones into the project on OK.</summary>
Public Class frmEditProject
    ''' <summary>
    ''' The boxes are filled straight from the shared SchemeTreeHelper.Project, so a project must
    ''' already be set before this form loads.
    ''' </summary>
    Private Sub frmEditProject_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtTitle.Text = SchemeTreeHelper.Project.ProjectTitle
        txtDataBaseName.Text = SchemeTreeHelper.Project.DataBaseName
        txtDescription.Text = SchemeTreeHelper.Project.Description
        txtSolution.Text = SchemeTreeHelper.Project.SolutionPath
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Title and database name may not be blank, as in a new project.
        If txtTitle.Text.Trim = String.Empty Or txtDataBaseName.Text.Trim = String.Empty Then
            XtraMessageBox.Show("Not Insert All Value", "Warning!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Fields are written only after both checks pass, so a rejected OK leaves the project
        ' unchanged. Trim is used only in the check, so the text is stored with any spaces around
        ' it.
        SchemeTreeHelper.Project.ProjectTitle = txtTitle.Text
        SchemeTreeHelper.Project.DataBaseName = txtDataBaseName.Text
        SchemeTreeHelper.Project.Description = txtDescription.Text
        SchemeTreeHelper.Project.SolutionPath = txtSolution.Text
        ' DialogResult lets the caller of ShowDialog tell OK from Cancel. By this point the
        ' project has already been changed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtSolution_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles txtSolution.ButtonClick
        ' The chosen .sln path only goes into the text box. It reaches the project only if the
        ' user then presses OK.
        Dim myFileFinder As New System.Windows.Forms.OpenFileDialog
        With myFileFinder
            .Filter = "Visual Studio Solution|*.sln|All Files|*.*"
            .Multiselect = False
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtSolution.Text = .FileName
            End If
        End With
    End Sub
End Class
