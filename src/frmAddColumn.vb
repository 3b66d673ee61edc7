' Collects one column definition for the schema tree on frmMain and passes it to SchemeTreeHelper.
' On load it lists the other tables (root nodes of tlScheme) as reference targets, and picking one
' fills the column list from that table's child nodes. Changing the data type rebuilds the limits
' list, and typing a description generates the column name. btnOK finds the target table from the
' focused node, rejects a second primary key or a repeated name, and adds the node at the end or
' at InsertAt. It then may update values 2 and 3 on the table node, and either closes the form or
' clears it for the next column.
Imports DevExpress.XtraTreeList.Nodes
Imports Project

Public Class frmAddColumn

    ''' <summary>
    ''' Limits are chosen by the type's position in cb00DataTypes, so reordering that list changes
    ''' every mapping below. A blank item always comes first, and SelectedIndex 0 selects it, so no
    ''' limit is picked by default. After btnOK resets the type to -1, no case matches and only the
    ''' blank item remains.
    ''' </summary>
    Private Sub cb00DataTypes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb00DataTypes.SelectedIndexChanged
        cb01Limits.Properties.Items.Clear()
        cb01Limits.Properties.Items.Add("")
        Select Case cb00DataTypes.SelectedIndex
            Case 0 : cb01Limits.Properties.Items.Add("عدد صحيح طويل") : cb01Limits.SelectedIndex = 0
            Case 1 : cb01Limits.Properties.Items.Add("مدة زمنية") : cb01Limits.SelectedIndex = 0
            Case 2 : cb01Limits.Properties.Items.Add("قيمة منطقية") : cb01Limits.SelectedIndex = 0
            Case 3 : cb01Limits.Properties.Items.Add("كتب نرد ملفات") : cb01Limits.SelectedIndex = 0
            Case 4 : cb01Limits.Properties.Items.Add("عدد صحيح طويل") : cb01Limits.SelectedIndex = 0
            Case 5 : cb01Limits.Properties.Items.Add("عدد صحيح طويل") : cb01Limits.SelectedIndex = 0
            ' Cases 17 and 20 offer four limits, and 18 and 21 add a fifth. The user picks one of
            ' them; index 0 is still the blank.
            Case 6 : cb01Limits.Properties.Items.Add("قيمة منطقية") : cb01Limits.SelectedIndex = 0
            Case 7 : cb01Limits.Properties.Items.Add("خاصية") : cb01Limits.SelectedIndex = 0
            Case 8 : cb01Limits.Properties.Items.Add("نوعي") : cb01Limits.SelectedIndex = 0
            Case 9 : cb01Limits.Properties.Items.Add("-- ₪ ") : cb01Limits.SelectedIndex = 0
            Case 10 : cb01Limits.Properties.Items.Add("-- ₪ ") : cb01Limits.SelectedIndex = 0
            Case 11 : cb01Limits.Properties.Items.Add("-- $") : cb01Limits.SelectedIndex = 0
            Case 12 : cb01Limits.Properties.Items.Add("نوعي") : cb01Limits.SelectedIndex = 0
            Case 13 : cb01Limits.Properties.Items.Add("-- $") : cb01Limits.SelectedIndex = 0
            Case 14 : cb01Limits.Properties.Items.Add("سنة رقمية") : cb01Limits.SelectedIndex = 0
            Case 15 : cb01Limits.Properties.Items.Add("نوعي") : cb01Limits.SelectedIndex = 0
            Case 16 : cb01Limits.Properties.Items.Add("كتب نرد ملفات") : cb01Limits.SelectedIndex = 0
            Case 17 : cb01Limits.Properties.Items.Add("عدد صحيح طويل")
                cb01Limits.Properties.Items.Add("متعدد خواص")
                cb01Limits.Properties.Items.Add("نوعي")
                cb01Limits.Properties.Items.Add("نوعي مفتوح")
                cb01Limits.SelectedIndex = 0
            Case 18 : cb01Limits.Properties.Items.Add("عدد صحيح طويل")
                cb01Limits.Properties.Items.Add("متعدد خواص")
                cb01Limits.Properties.Items.Add("نوعي")
                cb01Limits.Properties.Items.Add("نوعي مفتوح")
                cb01Limits.Properties.Items.Add("صور")
                cb01Limits.SelectedIndex = 0
            ' Cases 19, 22 and 26 add a second blank entry rather than a real limit.
            Case 19 : cb01Limits.Properties.Items.Add("") : cb01Limits.SelectedIndex = 0
            Case 20 : cb01Limits.Properties.Items.Add("عدد صحيح طويل")
                cb01Limits.Properties.Items.Add("متعدد خواص")
                cb01Limits.Properties.Items.Add("نوعي")
                cb01Limits.Properties.Items.Add("نوعي مفتوح")
                cb01Limits.SelectedIndex = 0
            Case 21 : cb01Limits.Properties.Items.Add("عدد صحيح طويل")
                cb01Limits.Properties.Items.Add("متعدد خواص")
                cb01Limits.Properties.Items.Add("نوعي")
                cb01Limits.Properties.Items.Add("نوعي مفتوح")
                cb01Limits.Properties.Items.Add("صور")
                cb01Limits.SelectedIndex = 0
            Case 22 : cb01Limits.Properties.Items.Add("") : cb01Limits.SelectedIndex = 0
            Case 23 : cb01Limits.Properties.Items.Add("نسبة") : cb01Limits.SelectedIndex = 0
            Case 24 : cb01Limits.Properties.Items.Add("تعليق") : cb01Limits.SelectedIndex = 0
            Case 25 : cb01Limits.Properties.Items.Add("حقل حسابي")
                cb01Limits.Properties.Items.Add("صور")
                cb01Limits.SelectedIndex = 0
            Case 26 : cb01Limits.Properties.Items.Add("") : cb01Limits.SelectedIndex = 0
        End Select
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim col As String
        Dim tbl As New _Table
        ' Level 0 means the table node itself is focused, and any deeper level is a column whose
        ' parent is the table. If no name matches, tbl stays the new empty _Table, so the checks
        ' below run against it. If several tables match, the last one wins.
        If frmMain.tlScheme.FocusedNode.Level = 0 Then
            For i As Integer = 0 To SchemeTreeHelper.Project.Tables.Count - 1
                If frmMain.tlScheme.FocusedNode.GetValue(0) = SchemeTreeHelper.Project.Tables(i).Name Then tbl = SchemeTreeHelper.Project.Tables(i)
            Next
        Else
            For i As Integer = 0 To SchemeTreeHelper.Project.Tables.Count - 1
                If frmMain.tlScheme.FocusedNode.ParentNode.GetValue(0) = SchemeTreeHelper.Project.Tables(i).Name Then tbl = SchemeTreeHelper.Project.Tables(i)
            Next
        End If

        ' Only one primary key per table is allowed. The dialog stays open so the user can untick
        ' the box.
        If tbl.HasPrimeryKey And chk00Primery.Checked = True Then
            MsgBox("قد تحتوي نفس الجدول على مفتاح رئيسي واحد")
            Exit Sub
        End If

        ' The name is compared with = against every existing column, and a duplicate aborts before
        ' anything is added.
        For i As Integer = 0 To tbl.Columns.Count - 1
            If tbl.Columns(i).Name = txt00Name.Text Then : MsgBox("قيمة تحتوي على نفس الإسم") : Exit Sub : End If
        Next
        ' Column Reference
        col = String.Empty
        ' The reference is stored as "Table.Column" and stays empty unless both parts are given.
        If cbTables.Text.Trim = "" OrElse cbColumns.Text.Trim = "" Then col = "" Else col = cbTables.Text & "." & cbColumns.Text
        ' -1 appends the column. Otherwise InsertAt moves forward after each insert, so columns
        ' added in a row keep their order: 3, then 4, then 5.
        If InsertAt = -1 Then
            SchemeTreeHelper.AddChildNode(chk00Primery.Checked, TextEdit1.Text, txt00Name.Text, cb00DataTypes.Text, cb01Limits.Text, chkNull.Checked, txt01Description.Text, col)
        Else : SchemeTreeHelper.AddChildNodeAt(chk00Primery.Checked, TextEdit1.Text, txt00Name.Text, cb00DataTypes.Text, cb01Limits.Text, chkNull.Checked, txt01Description.Text, col, InsertAt)
            InsertAt = InsertAt + 1
        End If

        ' This runs after the node has been added, so a type that fails the check below still
        ' leaves the new column in the tree. When a column is focused, the parent table node is
        ' updated. If its value 3 is set and differs from the focused column's value 3, value 3 is
        ' replaced only if the user confirms; otherwise value 2 takes the new name.
        If CheckEdit1.Checked Then
            If frmMain.tlScheme.FocusedNode.Level = 1 Then ' Columns restriction
                If frmMain.tlScheme.FocusedNode.ParentNode.GetValue(3).ToString <> "" Then
                    If cb00DataTypes.Text.Contains("نوعي") Then
                        If frmMain.tlScheme.FocusedNode.ParentNode.GetValue(2) <> frmMain.tlScheme.FocusedNode.GetValue(3) Then
                            If MsgBox("سوف تتغيير اسبقية الخانة و ينقلها الى الحقل السابق الا في حالة المتعددة", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                frmMain.tlScheme.FocusedNode.ParentNode.SetValue(3, txt00Name.Text)
                            End If
                        Else : frmMain.tlScheme.FocusedNode.ParentNode.SetValue(2, txt00Name.Text)
                        End If
                    Else : MsgBox("الحقل السابق لابد ان يكون نوعي", MsgBoxStyle.Information)
                    End If
                Else : frmMain.tlScheme.FocusedNode.ParentNode.SetValue(2, txt00Name.Text)
                End If
            Else ' Restrict Selection
                ' With the table node focused, an empty value 2 is filled directly. A different
                ' existing name is replaced only after confirmation. Types whose text lacks the
                ' required word only get an information message.
                If frmMain.tlScheme.FocusedNode.GetValue(2).ToString <> "" Then
                    If cb00DataTypes.Text.Contains("نوعي") Then
                        If frmMain.tlScheme.FocusedNode.GetValue(2) <> txt00Name.Text Then
                            If MsgBox("سوف تتغيير اسبقية الخانة و ينقلها الى الحقل السابق الا في حالة المتعددة", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                frmMain.tlScheme.FocusedNode.SetValue(2, txt00Name.Text)
                            End If
                        Else : frmMain.tlScheme.FocusedNode.SetValue(2, txt00Name.Text)
                        End If
                    Else : MsgBox("الحقل السابق لابد ان يكون نوعي", MsgBoxStyle.Information)
                    End If
                Else : frmMain.tlScheme.FocusedNode.SetValue(2, txt00Name.Text)
                End If
            End If
        End If

        ' Me.Close does not leave the sub, so the reset lines below still run.
        If chk02Close.Checked Then Me.Close()
        ' The fields are cleared for the next column, while InsertAt keeps its advanced value.
        txt00Name.Text = ""
        txt01Description.Text = ""
        cb00DataTypes.SelectedIndex = -1
        cb01Limits.SelectedIndex = -1
        cbTables.SelectedIndex = -1
        cbColumns.SelectedIndex = -1
        chk00Primery.Checked = False
        chk01Increase.Checked = False
        chkNull.Checked = False
        CheckEdit1.Checked = False
        ' Focus goes to the description because typing there regenerates txt00Name.
        txt01Description.Focus()
    End Sub

    ''' <summary>
    ''' TextEdit1 holds the starting value passed to AddChildNode. Ticking sets it to 1, and
    ''' unticking empties and disables it, so no value is passed.
    ''' </summary>
    Private Sub chk01Increase_CheckedChanged(sender As Object, e As EventArgs) Handles chk01Increase.CheckedChanged
        If chk01Increase.Checked Then TextEdit1.Enabled = True : TextEdit1.Text = 1 Else TextEdit1.Enabled = False : TextEdit1.Text = String.Empty
    End Sub

    ''' <summary>
    ''' The list is cleared first so columns of the previously chosen table disappear. It is then
    ''' filled with value 3 of each child of the root node whose value 0 equals the chosen table.
    ''' </summary>
    Private Sub cbTables_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTables.SelectedIndexChanged
        cbColumns.Properties.Items.Clear()
        For Each node As TreeListNode In frmMain.tlScheme.Nodes
            If node.GetValue(0) = cbTables.Text Then
                For Each c As TreeListNode In node.Nodes : cbColumns.Properties.Items.Add(c.GetValue(3)) : Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Requires a focused node. Every root node name is listed except the table being edited, which
    ''' is the focused node itself or its parent when a column is focused, so a column cannot
    ''' reference its own table.
    ''' </summary>
    Private Sub frmAddColumn_Load(sender As Object, e As EventArgs) Handles Me.Load
        For i As Integer = 0 To frmMain.tlScheme.Nodes.Count - 1
            If frmMain.tlScheme.FocusedNode.Level = 0 Then
                If frmMain.tlScheme.Nodes(i).GetValue(0) <> frmMain.tlScheme.FocusedNode.GetValue(0) Then cbTables.Properties.Items.Add(frmMain.tlScheme.Nodes(i).GetValue(0))
            Else
                If frmMain.tlScheme.Nodes(i).GetValue(0) <> frmMain.tlScheme.FocusedNode.ParentNode.GetValue(0) Then cbTables.Properties.Items.Add(frmMain.tlScheme.Nodes(i).GetValue(0))
            End If

        Next

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' -1 is the default and means append, not insert.
    ''' </summary>
    Private _InsertAt As Long = -1
    Public Property InsertAt As Long
        Get
            Return _InsertAt
        End Get
        Set(value As Long)
            _InsertAt = value
        End Set
    End Property

    ''' <summary>
    ''' "OP:" is copied unchanged. A description of only spaces clears the name. Otherwise spaces
    ''' are removed and "col_" is prefixed, so "Order Date" becomes "col_OrderDate".
    ''' </summary>
    Private Sub txt01Description_EditValueChanged(sender As Object, e As EventArgs) Handles txt01Description.EditValueChanged
        If txt01Description.Text = "OP:" Then
            txt00Name.Text = "OP:"
            Exit Sub
        End If
        If txt01Description.Text.Trim = "" Then
            txt00Name.Text = ""
        Else : txt00Name.Text = "col_" & txt01Description.Text.Replace(" ", "")
        End If
    End Sub
End Class
