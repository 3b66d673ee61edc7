' Lets the user pick tables from the main form's scheme tree and turns each checked one into a
' T-SQL script. Loading fills the checklist from the tree's top-level nodes. The generate button
' walks the checked indexes, reads the matching tables from SchemeTreeHelper.Project, and writes
' CREATE TABLE, primary key and description statements into the code editor. The copy and save
' buttons only read that editor text, so they export whatever was last generated or typed there.
Imports DevExpress.XtraEditors
Imports Project

Public Class frmCreateSQLScript
    Private Sub frmCreateSQLScript_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For c = 0 To frmMain.tlScheme.Nodes.Count - 1
            ' Items are added in tree order and left unchecked. btnMakeCode uses the item index as
            ' the table index, so this order must match Project.Tables.
            CheckedListBoxControl1.Items.Add(frmMain.tlScheme.Nodes(c).GetValue(0), False)
        Next
    End Sub

    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        For c = 0 To CheckedListBoxControl1.ItemCount - 1
            CheckedListBoxControl1.Items(c).CheckState = CheckState.Checked
        Next
    End Sub

    Private Sub btnDeselectAll_Click(sender As Object, e As EventArgs) Handles btnDeselectAll.Click
        For c = 0 To CheckedListBoxControl1.ItemCount - 1
            CheckedListBoxControl1.Items(c).CheckState = CheckState.Unchecked
        Next
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSaveAs_Click(sender As Object, e As EventArgs) Handles btnSaveAs.Click
        Dim svd As New SaveFileDialog
        With svd
            .Filter = "فایل های SQL|*.sql"
            If .ShowDialog = DialogResult.OK Then
                ' Overwrites the chosen file (append is False) and writes it as UTF-16 text.
                My.Computer.FileSystem.WriteAllText(.FileName, FastColoredTextBox1.Text, False, System.Text.Encoding.Unicode)
            End If
        End With
    End Sub

    Private Sub btnMakeCode_Click(sender As Object, e As EventArgs) Handles btnMakeCode.Click
        Try
            ' The script is built fully in memory and assigned at the end, so an exception part
            ' way through leaves the editor's previous text untouched.
            Dim sb As New Text.StringBuilder

            For t = 0 To CheckedListBoxControl1.ItemCount - 1
                If CheckedListBoxControl1.GetItemChecked(t) Then
                    ' Each checked table gets its own USE header and GO separators, so three
                    ' checked tables repeat the header three times.
                    sb.AppendLine(String.Format("USE [{0}]", SchemeTreeHelper.Project.DataBaseName))
                    sb.AppendLine("GO")
                    sb.AppendLine()
                    sb.AppendLine("--------------------------------------------------")
                    sb.AppendLine("GO")
                    sb.AppendLine()
                    sb.AppendLine("--------------------------------------------------")
                    sb.AppendLine("GO")
                    sb.AppendLine()

                    sb.AppendLine(String.Format("CREATE TABLE [{0}] (", SchemeTreeHelper.Project.Tables(t).Name))
                    Dim tb = SchemeTreeHelper.Project.Tables(t)
                    For c = 0 To SchemeTreeHelper.Project.Tables(t).Columns.Count - 1
                        Dim cl = SchemeTreeHelper.Project.Tables(t).Columns(c)
                        If cl.Name = SchemeTreeHelper.Project.Tables(t).IdentityColumn Then
                            ' Identity columns use AutoIncrease as the seed with step 1, so 100
                            ' gives IDENTITY(100,1), and they get no length. The trailing comma
                            ' depends only on the total column count, so with two or more columns
                            ' every column line ends in a comma.
                            sb.AppendLine(String.Format(vbTab & "[{0}] [{1}] {2} {3} {4}", cl.Name, cl.DataType, "IDENTITY(" & cl.AutoIncrease & ",1)", IIf(cl.AllowNullValues, "NULL", "NOT NULL"), IIf(SchemeTreeHelper.Project.Tables(t).Columns.Count > 1, ",", "")))
                        Else
                            ' A non-empty DataLength is bracketed after the type, so nvarchar with
                            ' 50 gives [nvarchar] (50).
                            sb.AppendLine(String.Format(vbTab & "[{0}] [{1}] {2} {3} {4}", cl.Name, cl.DataType, IIf(Not cl.DataLength = "", "(" & cl.DataLength & ")", ""), IIf(cl.AllowNullValues, "NULL", "NOT NULL"), IIf(SchemeTreeHelper.Project.Tables(t).Columns.Count > 1, ",", "")))
                        End If
                    Next
                    If SchemeTreeHelper.Project.Tables(t).HasPrimeryKey Then
                        sb.AppendLine(String.Format("CONSTRAINT [{0}_PK] PRIMARY KEY CLUSTERED", tb.Name))
                        sb.AppendLine("(")
                        ' Every column flagged PrimeryKey goes into the key, in column order.
                        Dim k = 0
                        For y = 0 To tb.Columns.Count - 1
                            Dim p = tb.Columns(y)
                            If p.PrimeryKey Then
                                ' k counts the key columns already written, so only the first one
                                ' lacks a leading comma: Id then Code gives [Id] ASC and ,[Code]
                                ' ASC.
                                sb.AppendLine(String.Format("{0}[{1}] ASC", IIf(k > 0, ",", ""), p.Name))
                                k += 1
                            End If
                        Next
                        sb.AppendLine(")")
                    End If
                    sb.AppendLine(")ON [PRIMARY]")
                    sb.AppendLine()
                    sb.AppendLine("GO")
                    sb.AppendLine()
                    For c = 0 To tb.Columns.Count - 1
                        Dim cl = tb.Columns(c)
                        If Not cl.Description.Trim = "" Then
                            ' Quotes are doubled so the text stays inside the N'...' literal, so
                            ' O'Neil becomes O''Neil. Column descriptions are trimmed before the
                            ' emptiness check, but the table description below is not.
                            sb.AppendLine(String.Format("EXEC sp_addextendedproperty N'MS_Description', N'{0}', N'SCHEMA', N'dbo', 'TABLE', N'{1}', N'COLUMN', N'{2}'", cl.Description.Replace("'", "''"), tb.Name, cl.Name))
                            sb.AppendLine("GO")
                            sb.AppendLine()
                        End If
                    Next
                    If Not tb.Description = "" Then
                        sb.AppendLine(String.Format("EXEC sp_addextendedproperty N'MS_Description', N'{0}', N'SCHEMA', N'dbo', 'TABLE', N'{1}', NULL, NULL", tb.Description.Replace("'", "''"), tb.Name))
                        sb.AppendLine("GO")
                        sb.AppendLine()
                    End If
                End If
            Next

            FastColoredTextBox1.Text = sb.ToString
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' A blank or whitespace-only editor shows a warning and leaves the clipboard as it was.
        If FastColoredTextBox1.Text.Trim = "" Then XtraMessageBox.Show("کد کپی یافت نشد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub
        Clipboard.SetText(FastColoredTextBox1.Text)
    End Sub
End Class
