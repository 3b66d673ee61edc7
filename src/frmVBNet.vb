' Lists the main form's top-level scheme tree nodes as tables on load; picking one finds its index
' in the project's table list and copies that tree node's child rows into tlColumns.
Imports DevExpress.XtraEditors
Partial Public Class frmVBNet
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BtnCloseClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmVBNetLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        For i As Integer = 0 To frmMain.tlScheme.Nodes.Count - 1
            lstTables.Items.Add(frmMain.tlScheme.Nodes(i).GetValue(0))
        Next
    End Sub

    Private Sub ShowTableColumns(ByVal sender As Object, ByVal e As EventArgs) Handles lstTables.SelectedIndexChanged
        tlColumns.Nodes.Clear()
        ' -1 means no match; it stays so when the selected name is in no project table, and
        ' tlColumns is then left empty.
        Dim Node As Long = -1

        For i As Integer = 0 To Global.Project.SchemeTreeHelper.Project.Tables.Count - 1
            If Global.Project.SchemeTreeHelper.Project.Tables(i).Name = lstTables.SelectedItem Then
                Node = i
                Exit For
            End If
        Next

        If Node < 0 Then Exit Sub

        ' The project table index is reused as the tree node index, so both must list tables in
        ' the same order.
        For i As Integer = 0 To frmMain.tlScheme.Nodes(Node).Nodes.Count - 1
            Dim n As DevExpress.XtraTreeList.Nodes.TreeListNode
            n = frmMain.tlScheme.Nodes(Node).Nodes(i)
            Dim db As String = ""
            Dim tb As String = ""
            Dim vl As String = n.GetValue(4)
            ' db and tb start empty and are added as they stand after this call.
            ResolveDataTypeInfo(vl, db, tb)
            tlColumns.Nodes.Add(n.GetValue(3), n.GetValue(4), n.GetValue(5), n.GetValue(6), n.GetValue(7), False, n.GetValue(8), db, tb)
            n = Nothing
        Next
    End Sub

End Class
