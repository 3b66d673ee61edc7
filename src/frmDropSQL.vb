' Lists the top-level nodes of the main form's scheme tree as a checklist when the form loads.
' Builds a T-SQL script that drops each checked table and shows it in the code box. The copy and
' save buttons act on that box's current text, so the script must be generated first, although
' hand edits are kept.
Imports DevExpress.XtraEditors
Imports System.Text
Imports Project

Public Class frmDropSQL

#Region "Control Events"

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim saveFileDialog As New SaveFileDialog
        With saveFileDialog
            .Filter = "SQL Server Script (*.SQL) |*.SQL"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The file is written as UTF-16 (Encoding.Unicode). Because append is False, any
                ' existing file is overwritten.
                FileIO.FileSystem.WriteAllText(.FileName, FastColoredTextBox1.Text, False, Encoding.Unicode)
            End If
        End With
    End Sub

    Private Sub btnCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnCopy.Click
        ' Text that is only whitespace counts as empty, so the clipboard is left unchanged and a
        ' warning is shown instead.
        If FastColoredTextBox1.Text.Trim() = "" Then
            XtraMessageBox.Show(DevExpressMZLocalizer.Language.NoCodeToCopy,
            DevExpressMZLocalizer.Language.CopyToClipboardCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Clipboard.SetText(FastColoredTextBox1.Text)
        End If
    End Sub

    Private Sub btnSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectAll.Click
        For i As Integer = 0 To CheckedListBoxControl1.ItemCount - 1
            CheckedListBoxControl1.Items(i).CheckState = CheckState.Checked
        Next
    End Sub

    Private Sub btnDeselectAll_Click(sender As System.Object, e As System.EventArgs) Handles btnDeselectAll.Click
        For i As Integer = 0 To CheckedListBoxControl1.ItemCount - 1
            CheckedListBoxControl1.Items(i).CheckState = CheckState.Unchecked
        Next
    End Sub

    Private Sub btnMakeCode_Click(sender As System.Object, e As System.EventArgs) Handles btnMakeCode.Click
        Dim DBDropScript As System.Text.StringBuilder = New System.Text.StringBuilder()

        ' Every batch ends with GO. The script therefore runs against the project's database.
        DBDropScript.AppendLine(String.Format("USE [{0}]", SchemeTreeHelper.Project.DataBaseName))
        DBDropScript.AppendLine("GO")
        DBDropScript.AppendLine()

        For i As Integer = 0 To CheckedListBoxControl1.ItemCount - 1
            ' Each checked item adds its own DROP TABLE batch, in list order. With nothing
            ' checked, the script holds only the USE header.
            If CheckedListBoxControl1.GetItemChecked(i) = True Then
                DBDropScript.AppendLine("DROP TABLE [" & CheckedListBoxControl1.Items(i).ToString() & "]")
                DBDropScript.AppendLine("GO")
                DBDropScript.AppendLine()
            End If
        Next

        FastColoredTextBox1.Text = DBDropScript.ToString()
    End Sub

#End Region

#Region "Form Events "

    Private Sub frmDropSQL_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        For i As Integer = 0 To frmMain.tlScheme.Nodes.Count - 1
            ' Only top-level nodes are read, taking column 0 as the table name. Each one starts
            ' unchecked.
            CheckedListBoxControl1.Items.Add(frmMain.tlScheme.Nodes(i).GetValue(0), False)
        Next
    End Sub

#End Region

End Class
