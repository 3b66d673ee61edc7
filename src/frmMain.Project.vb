' Runs the ribbon's project commands and keeps the detail editors in step with the scheme tree.
' Saving and opening work on the shared project held by SchemeTreeHelper. Opening offers to save
' unsaved changes first, loads the chosen file as the new project, rescans project files when a
' solution path is set, and clears the first column's sort. When tree focus changes, the handler
' copies table values (level 0 nodes) and column values (level 1 nodes) into the editors.
Imports Project

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    Private Sub SaveProjectClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSaveProject.ItemClick
        SchemeTreeHelper.Project.SaveProject()
    End Sub


    Private Sub NewProjectClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNewProject.ItemClick
        Dim frm As New frmNewProject
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tlScheme.Nodes.Clear()
            ' The caption shows SaveTo of whatever project SchemeTreeHelper holds once the dialog
            ' has closed with OK.
            bbiProjectPath.Caption = ProjectFileText.ProjectPathPrefix & SchemeTreeHelper.Project.SaveTo
        End If
    End Sub

    Private Sub OpenProjectClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiOpen.ItemClick
        Dim Re As New OpenFileDialog
        ' Starts as No, so when CheckProjectState is True nothing is asked and the file dialog
        ' opens directly, as if the user had answered No.
        Dim oD As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.No
        '---------- Ask for save project ----------
        If SchemeTreeHelper.Project.CheckProjectState = True Then
        Else
            oD = DevExpress.XtraEditors.XtraMessageBox.Show(ProjectFileText.SaveChangesQuestion, ProjectFileText.SaveProjectTitle, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        End If
        '---------- Ask for save project ----------
        If oD = System.Windows.Forms.DialogResult.Yes Then
            ' Saving happens before the file dialog, so answering Yes and then cancelling the
            ' dialog still saves.
            SchemeTreeHelper.Project.SaveProject()
            With Re
                .Filter = ProjectFileText.ProjectFileFilter
                .Multiselect = False
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The shared project is replaced only on OK. Cancelling keeps the current
                    ' project.
                    SchemeTreeHelper.Project = New clsProject(.FileName)
                    bbiProjectPath.Caption = ProjectFileText.ProjectPathPrefix & SchemeTreeHelper.Project.SaveTo
                End If
            End With
        ElseIf oD = System.Windows.Forms.DialogResult.No Then
            With Re
                .Filter = ProjectFileText.ProjectFileFilter
                .Multiselect = False
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    SchemeTreeHelper.Project = New clsProject(.FileName)
                    bbiProjectPath.Caption = ProjectFileText.ProjectPathPrefix & SchemeTreeHelper.Project.SaveTo
                End If
            End With
        Else
        End If
        ' This also runs after Cancel, so the project still held is rescanned whenever its
        ' SolutionPath is not empty.
        If SchemeTreeHelper.Project.SolutionPath <> "" Then
            SchemeTreeHelper.ScanProjectFiles()
        End If
        tlScheme.Columns(0).SortOrder = SortOrder.None
    End Sub


    Private Sub HandleNoOpClick(sender As System.Object, e As System.EventArgs) Handles rbMain.Click

    End Sub


    Private Sub FocusedNodeChanged(sender As System.Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlScheme.FocusedNodeChanged
        ' Focus can be empty, for example after the tree's nodes are cleared.
        If tlScheme.FocusedNode Is Nothing Then Exit Sub

        ' The node column indexes used here are: 0 table name, 2 identity column, 7 description, 3
        ' column name, 4 data type, 5 length and 6 nullable.
        If tlScheme.FocusedNode.Level = 0 Then
            txtTableName.Text = tlScheme.FocusedNode.GetValue(0)
            txtIdentityColumn.Text = tlScheme.FocusedNode.GetValue(2)
            txtTableDescription.Text = tlScheme.FocusedNode.GetValue(7)
            txtIdentityColumn.Properties.Items.Clear()
            For Each n As DevExpress.XtraTreeList.Nodes.TreeListNode In tlScheme.FocusedNode.Nodes
                ' The substring test offers only integer-like types as identity candidates. For
                ' example, "bigint" and "smallint" match, but "INT" does not, because Contains is
                ' case-sensitive.
                If n.GetValue(4).ToString.Contains("int") Then
                    txtIdentityColumn.Properties.Items.Add(n.GetValue(3).ToString)
                End If
            Next
            ' A table node has no column of its own, so the column editors are emptied.
            txtColumnName.Text = String.Empty
            txtColumnDescription.Text = String.Empty
            txtDataType.Text = String.Empty
            txtDataLength.Text = String.Empty
            chkNullable.Checked = False
        ElseIf tlScheme.FocusedNode.Level = 1 Then
            ' A column node takes its table fields from its parent, so the table editors match
            ' whichever column is focused.
            txtTableName.Text = tlScheme.FocusedNode.ParentNode.GetValue(0)
            txtIdentityColumn.Text = tlScheme.FocusedNode.ParentNode.GetValue(2)
            txtTableDescription.Text = tlScheme.FocusedNode.ParentNode.GetValue(7)
            txtIdentityColumn.Properties.Items.Clear()
            For Each n As DevExpress.XtraTreeList.Nodes.TreeListNode In tlScheme.FocusedNode.ParentNode.Nodes
                If n.GetValue(4).ToString.Contains("int") Then
                    txtIdentityColumn.Properties.Items.Add(n.GetValue(3).ToString)
                End If
            Next
            txtColumnName.Text = tlScheme.FocusedNode.GetValue(3)
            txtColumnDescription.Text = tlScheme.FocusedNode.GetValue(7)
            txtDataType.Text = tlScheme.FocusedNode.GetValue(4)
            txtDataLength.Text = tlScheme.FocusedNode.GetValue(5)
            ' The stored value in column 6 is converted to Boolean when it is assigned.
            chkNullable.Checked = tlScheme.FocusedNode.GetValue(6)
        End If
    End Sub


End Class
