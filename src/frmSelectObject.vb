''' <summary>
''' A selection dialog: focusing a dgv01 row narrows the matched entries by G_NAME, and OK returns
''' dgv03's focused-row third column joined by a comma to the chosen list item in ObjectItem.
''' </summary>
Public Class frmSelectObject

    Private Sub frmSelectObject_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgv00.DataSource = Project.SchemeTreeHelper.ScannedFiles
        dgv02.DataSource = Project.SchemeTreeHelper.MatchedEntries
    End Sub
    Public Property ObjectItem As String
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Both a focused dgv03 row and a list selection are needed; otherwise a warning appears
        ' and the dialog stays open.
        If dgv03.GetDataRow(dgv03.FocusedRowHandle) Is Nothing = False And ListBoxControl1.SelectedItem Is Nothing = False Then
            ' Column value T1 and list item Mode give "T1,Mode".
            ObjectItem = dgv03.GetDataRow(dgv03.FocusedRowHandle).Item(2) & "," & ListBoxControl1.SelectedItem
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Please Select one Table and Schema Color Mode", "Wrong selection", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancelling leaves ObjectItem empty for the caller.
        ObjectItem = String.Empty
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dgv01_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles dgv01.FocusedRowChanged
        Try
            ' Filters the shared DefaultView to rows whose G_NAME equals the focused row's second
            ' column; any exception, such as from no focused row, is ignored.
            Project.SchemeTreeHelper.MatchedEntries.DefaultView.RowFilter = "G_NAME='" & dgv01.GetDataRow(dgv01.FocusedRowHandle).Item(1) & "'"
        Catch ex As Exception

        End Try

    End Sub
End Class
