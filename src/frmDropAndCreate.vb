' Builds a T-SQL script that stores table and column descriptions as MS_Description extended
' properties for the tables the user ticks, shows it in the editor, and lets the user save or copy
' it. The load handler fills the checklist from the root nodes of the main form's scheme tree. The
' make handler reads that checklist by index and takes names and descriptions from the project's
' table collection at the same index, so both must list tables in the same order. Save and copy
' work on whatever text the editor holds, including hand edits.
Imports System.Text
Imports DevExpress.XtraEditors

Public Class frmDropAndCreate

    Private Sub frmDropAndCreate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Each root node's first column value becomes one unchecked item, so item i stands for
        ' node i.
        For intCounter = 0 To frmMain.tlScheme.Nodes.Count - 1
            Me.CheckedListBoxControl1.Items.Add(frmMain.tlScheme.Nodes(intCounter).GetValue(0), False)
        Next

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim strdlgSave As New SaveFileDialog

        With strdlgSave
            .Filter = "Batch Files (*.bat)|*.sql"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Append is False, so an existing file is overwritten; the text is written as
                ' UTF-16 through Encoding.Unicode.
                FileIO.FileSystem.WriteAllText(.FileName, Me.FastColoredTextBox1.Text, False, Encoding.Unicode)
            End If
        End With

    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' Text made only of whitespace counts as empty, so nothing is put on the clipboard.
        If Me.FastColoredTextBox1.Text.Trim = "" Then
            XtraMessageBox.Show("There isn't anything to copy, Please check.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Clipboard.SetText(Me.FastColoredTextBox1.Text)
        End If
    End Sub

    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click

        For intCounter = 0 To Me.CheckedListBoxControl1.ItemCount - 1
            Me.CheckedListBoxControl1.Items(intCounter).CheckState = CheckState.Checked
        Next

    End Sub

    Private Sub btnDeselectAll_Click(sender As Object, e As EventArgs) Handles btnDeselectAll.Click

        For intCounter = 0 To Me.CheckedListBoxControl1.ItemCount - 1
            Me.CheckedListBoxControl1.Items(intCounter).CheckState = CheckState.Unchecked
        Next

    End Sub

    Private Sub btnMake_Click(sender As Object, e As EventArgs) Handles btnMake.Click

        ' One block is added per checked item, in list order; with nothing checked the editor ends
        ' up blank.
        Dim strScript As New StringBuilder

        For intCounter = 0 To Me.CheckedListBoxControl1.ItemCount - 1
            If Me.CheckedListBoxControl1.GetItemChecked(intCounter) Then

                ' Every checked table gets its own USE and GO, so the database line repeats once
                ' per table.
                strScript.AppendLine(String.Format("USE [{0}]", Project.SchemeTreeHelper.Project.DataBaseName))
                strScript.AppendLine("GO")
                strScript.AppendLine()

                ' A table with an empty description gets no table-level statement, but its columns
                ' are still scanned below.
                If Project.SchemeTreeHelper.Project.Tables.Item(intCounter).Description <> String.Empty Then

                    ' Placeholder {1} is the description and {0} the table name, so a table Orders
                    ' described as Sales orders gives @value = 'Sales orders' and @level1name =
                    ' N'Orders'.
                    strScript.AppendLine(String.Format("EXECUTE sp_addextendedproperty @name = N'MS_Description', @value = '{1}', @level0type = N'SCHEMA', " & _
                                                       "@level0name = N'dbo', @level1type = N'TABLE', @level1name = N'{0}'", _
                                                       Project.SchemeTreeHelper.Project.Tables.Item(intCounter).Name, Project.SchemeTreeHelper.Project.Tables.Item(intCounter).Description))
                    strScript.AppendLine()
                    strScript.AppendLine("GO")
                    strScript.AppendLine()

                End If

                For intCounterRel = 0 To Project.SchemeTreeHelper.Project.Tables.Item(intCounter).Columns.Count - 1

                    ' Only columns with a non-empty description produce a statement, always under
                    ' the dbo schema.
                    If Project.SchemeTreeHelper.Project.Tables.Item(intCounter).Columns(intCounterRel).Description <> String.Empty Then
                        strScript.AppendLine(String.Format("EXECUTE sp_addextendedproperty @name = N'MS_Description', @value = '{2}', " & _
                                                           "@level0type = N'SCHEMA', @level0name = N'dbo', @level1type = N'TABLE', @level1name = N'{0}', " & _
                                                           "@level2type = N'COLUMN', @level2name = N'{1}'", _
                                                           Project.SchemeTreeHelper.Project.Tables.Item(intCounter).Name, Project.SchemeTreeHelper.Project.Tables.Item(intCounter).Columns(intCounterRel).Name, Project.SchemeTreeHelper.Project.Tables.Item(intCounter).Columns(intCounterRel).Description))
                        strScript.AppendLine()
                        strScript.AppendLine("GO")
                        strScript.AppendLine()
                    End If

                Next

                If Me.CheckedListBoxControl1.GetItemChecked(intCounter) Then

                    ' The header line uses the checklist item text, not the project table's Name.
                    strScript.AppendLine(String.Format("-- Insert data into {0} table", CheckedListBoxControl1.Items(intCounter)))
                    strScript.AppendLine("GO")
                    strScript.AppendLine()

                End If

            End If

        Next

        ' Replaces the editor's whole content on every run rather than appending to it.
        Me.FastColoredTextBox1.Text = strScript.ToString

    End Sub

End Class
