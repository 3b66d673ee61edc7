''' <summary>
''' Edits the table row behind frmMain.tlScheme's focused node. On load, the form reads that node,
''' or its parent when a deeper node is focused, into the name and description boxes and the combo.
''' OK writes the boxes back to the same node under the same Level test. Cancel closes with
''' DialogResult.Cancel and leaves the tree unchanged.
''' </summary>
Public Class frmEditTable
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Dim focusedNode As DevExpress.XtraTreeList.Nodes.TreeListNode = frmMain.tlScheme.FocusedNode
        If focusedNode.Level = 0 Then
            ' Column 0 holds the name, 7 the description and 2 the combo text; the load handler
            ' reads the same indices, so both handlers must change together.
            focusedNode.SetValue(0, txtTableName.Text)
            focusedNode.SetValue(7, txtDesc.Text)
            focusedNode.SetValue(2, cbColumns.Text)
        Else
            focusedNode.ParentNode.SetValue(0, txtTableName.Text)
            focusedNode.ParentNode.SetValue(7, txtDesc.Text)
            focusedNode.ParentNode.SetValue(2, cbColumns.Text)
        End If
        Me.Close()
    End Sub

    Private Sub frmEditTable_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If frmMain.tlScheme.FocusedNode.Level = 0 Then
            txtTableName.Text = frmMain.tlScheme.FocusedNode.GetValue(0)
            txtDesc.Text = frmMain.tlScheme.FocusedNode.GetValue(7)
            ' Offers as combo options column 3 of each child whose column 4 contains the fixed
            ' marker text.
            For Each itemX As DevExpress.XtraTreeList.Nodes.TreeListNode In frmMain.tlScheme.FocusedNode.Nodes
                If itemX.GetValue(4).ToString.Contains("عمود") Then
                    cbColumns.Properties.Items.Add(itemX.GetValue(3).ToString)
                End If
            Next
            cbColumns.Text = frmMain.tlScheme.FocusedNode.GetValue(2)
        Else
            txtTableName.Text = frmMain.tlScheme.FocusedNode.ParentNode.GetValue(0)
            txtDesc.Text = frmMain.tlScheme.FocusedNode.ParentNode.GetValue(7)
            For Each itemX As DevExpress.XtraTreeList.Nodes.TreeListNode In frmMain.tlScheme.FocusedNode.ParentNode.Nodes
                If itemX.GetValue(4).ToString.Contains("عمود") Then
                    cbColumns.Properties.Items.Add(itemX.GetValue(3).ToString)
                End If
            Next
            cbColumns.Text = frmMain.tlScheme.FocusedNode.ParentNode.GetValue(2)
        End If
    End Sub
End Class
