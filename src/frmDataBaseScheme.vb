''' <summary>
''' Builds text from the top-level nodes of frmMain.tlScheme and lets the user copy it or save it as
''' a .sql file. On load, the checklist is filled with column 0 of each top-level node, in node
''' order. The Code button turns each checked node into one class block and shows the result in
''' FastColoredTextBox1. The copy and save buttons then work on whatever that editor holds.
''' </summary>
Public Class frmDataBaseScheme
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnSaveAs_Click(sender As Object, e As EventArgs) Handles btnSaveAs.Click
        Dim SV As New SaveFileDialog
        With SV
            .Filter = "Sql File (*.sql)|*.sql"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The False argument overwrites an existing file instead of appending, and the
                ' file is written as UTF-16.
                FileIO.FileSystem.WriteAllText(.FileName, FastColoredTextBox1.Text, False, System.Text.Encoding.Unicode)
            End If
        End With
    End Sub
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' Text that is empty or only whitespace stops the copy and shows a warning instead.
        If FastColoredTextBox1.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Structure Database is Empty", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            Clipboard.SetText(FastColoredTextBox1.Text)
        End If
    End Sub
    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        For i As Integer = 0 To CheckedListBoxControl1.ItemCount - 1
            CheckedListBoxControl1.Items(i).CheckState = CheckState.Checked
        Next
    End Sub
    Private Sub btnDeselectAll_Click(sender As Object, e As EventArgs) Handles btnDeselectAll.Click
        For i As Integer = 0 To CheckedListBoxControl1.ItemCount - 1
            CheckedListBoxControl1.Items(i).CheckState = CheckState.Unchecked
        Next
    End Sub
    Private Sub frmDataBaseScheme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i As Integer = 0 To frmMain.tlScheme.Nodes.Count - 1
            CheckedListBoxControl1.Items.Add((frmMain.tlScheme.Nodes.Item(i).GetValue(0)), False)
        Next
    End Sub
    Private Sub btnCode_Click(sender As Object, e As EventArgs) Handles btnCode.Click
        DataBaseStructure()
    End Sub


    Sub DataBaseStructure()
        Dim sQuery As New System.Text.StringBuilder
        Dim sQuery2 As New System.Text.StringBuilder
        For Each node As DevExpress.XtraTreeList.Nodes.TreeListNode In frmMain.tlScheme.Nodes
            ' The buffer is cleared for each node so one class's properties don't leak into the
            ' next.
            sQuery.Clear()
            Dim i As Long = frmMain.tlScheme.GetNodeIndex(node)
            ' The node index works as a checklist index only because Load added one item per node
            ' in this same order. Any nonzero CheckState counts as selected.
            If CheckedListBoxControl1.GetItemCheckState(i) Then
                For j As Integer = 0 To node.Nodes.Count - 1
                    Dim nodeByIndex As DevExpress.XtraTreeList.Nodes.TreeListNode = node.Nodes(j)
                    ' Each child's position is zero-padded, so 7 becomes "007", and its column 3
                    ' value is the second argument.
                    sQuery.AppendLine(String.Format(ScriptResources.ProjectTemplates.ReadOnlyProperty, Format(j, "000"), nodeByIndex.GetValue(3)))
                    sQuery.AppendLine()
                Next
                Dim query As String = sQuery.ToString.Trim
                ' The joined property text, trimmed and wrapped in parentheses, goes in as the
                ' second template argument.
                sQuery2.AppendLine(String.Format(ScriptResources.ProjectTemplates.PublicClass, node.GetValue(0), ("(" & query & ")")))
                sQuery2.AppendLine()
            End If
        Next
        FastColoredTextBox1.Text = sQuery2.ToString
    End Sub
End Class
