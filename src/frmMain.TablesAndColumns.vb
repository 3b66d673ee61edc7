' Handles the table-and-column editing of the main form. Ribbon and button events open dialogs
' that add, insert or edit tables and columns, and other handlers write the detail panels back
' into the tlScheme tree, delete nodes or copy selected columns. The tree is the working model:
' level-0 nodes are tables, level-1 nodes are their columns, and each cell index holds a fixed
' field. A timer tick rebuilds SchemeTreeHelper.Project.Tables from the tree, so edits made here
' reach the project object on the next tick. The same tick enables or disables the editing UI
' depending on whether the project has a save path.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList.Nodes
Imports Project


Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Private Variables "
#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Refills the data-length choices whenever the data-type selection changes, keyed by the
    ''' position in the txtDataType list rather than by the type's text, so reordering that list
    ''' would misalign these suggestions.
    ''' </summary>
    Private Sub UpdateDataLengthItems(sender As Object, e As EventArgs) Handles txtDataType.SelectedIndexChanged
        If Me.DesignMode <> True Then
            txtDataLength.Properties.Items.Clear()
            ' The list always starts with a blank entry, and every branch sets SelectedIndex to 0,
            ' so the blank stays selected and the suggested length is offered but not applied.
            txtDataLength.Properties.Items.Add("")
            Select Case txtDataType.SelectedIndex
                Case 0
                    txtDataLength.Properties.Items.Add("1")
                    txtDataLength.SelectedIndex = 0
                Case 1
                    txtDataLength.Properties.Items.Add("8")
                    txtDataLength.SelectedIndex = 0
                Case 2
                    txtDataLength.Properties.Items.Add("16")
                    txtDataLength.SelectedIndex = 0
                Case 3
                    txtDataLength.Properties.Items.Add("20")
                    txtDataLength.SelectedIndex = 0
                Case 4
                    ' Positions 4 and 5 both suggest "9,2", a two-part length written as one
                    ' string with a comma.
                    txtDataLength.Properties.Items.Add("9,2")
                    txtDataLength.SelectedIndex = 0
                Case 5
                    txtDataLength.Properties.Items.Add("9,2")
                    txtDataLength.SelectedIndex = 0
                Case 6
                    txtDataLength.Properties.Items.Add("16")
                    txtDataLength.SelectedIndex = 0
                Case 7
                    txtDataLength.Properties.Items.Add("30")
                    txtDataLength.SelectedIndex = 0
                Case 8
                    txtDataLength.Properties.Items.Add("100")
                    txtDataLength.SelectedIndex = 0
                Case 9
                    txtDataLength.Properties.Items.Add("11")
                    txtDataLength.SelectedIndex = 0
                Case 10
                    txtDataLength.Properties.Items.Add("15")
                    txtDataLength.SelectedIndex = 0
                Case 11
                    txtDataLength.Properties.Items.Add("15")
                    txtDataLength.SelectedIndex = 0
                Case 12
                    txtDataLength.Properties.Items.Add("10")
                    txtDataLength.SelectedIndex = 0
                Case 13
                    txtDataLength.Properties.Items.Add("15")
                    txtDataLength.SelectedIndex = 0
                Case 14
                    txtDataLength.Properties.Items.Add("32")
                    txtDataLength.SelectedIndex = 0
                Case 15
                    txtDataLength.Properties.Items.Add("max")
                    txtDataLength.SelectedIndex = 0
                Case 16
                    txtDataLength.Properties.Items.Add("255")
                    txtDataLength.SelectedIndex = 0
                Case 17
                    ' Positions 17 and 20 offer a range of lengths (1, 255, 2000, 4000); positions
                    ' 18 and 21 add "max" to that range.
                    txtDataLength.Properties.Items.Add("1")
                    txtDataLength.Properties.Items.Add("255")
                    txtDataLength.Properties.Items.Add("2000")
                    txtDataLength.Properties.Items.Add("4000")
                    txtDataLength.SelectedIndex = 0
                Case 18
                    txtDataLength.Properties.Items.Add("1")
                    txtDataLength.Properties.Items.Add("255")
                    txtDataLength.Properties.Items.Add("2000")
                    txtDataLength.Properties.Items.Add("4000")
                    txtDataLength.Properties.Items.Add("max")
                    txtDataLength.SelectedIndex = 0
                Case 19
                    txtDataLength.Properties.Items.Add("")
                    txtDataLength.SelectedIndex = 0
                Case 20
                    txtDataLength.Properties.Items.Add("1")
                    txtDataLength.Properties.Items.Add("255")
                    txtDataLength.Properties.Items.Add("2000")
                    txtDataLength.Properties.Items.Add("4000")
                    txtDataLength.SelectedIndex = 0
                Case 21
                    txtDataLength.Properties.Items.Add("1")
                    txtDataLength.Properties.Items.Add("255")
                    txtDataLength.Properties.Items.Add("2000")
                    txtDataLength.Properties.Items.Add("4000")
                    txtDataLength.Properties.Items.Add("max")
                    txtDataLength.SelectedIndex = 0
                Case 22
                    txtDataLength.Properties.Items.Add("")
                    txtDataLength.SelectedIndex = 0
                Case 23
                    txtDataLength.Properties.Items.Add("8")
                    txtDataLength.SelectedIndex = 0
                Case 24
                    txtDataLength.Properties.Items.Add("8")
                    txtDataLength.SelectedIndex = 0
                Case 25
                    txtDataLength.Properties.Items.Add("max")
                    txtDataLength.Properties.Items.Add("max")
                    txtDataLength.SelectedIndex = 0
                Case 26
                    txtDataLength.Properties.Items.Add("")
                    txtDataLength.SelectedIndex = 0
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Writes the table panel into the table node: cell 0 gets the name, cell 7 the description and
    ''' cell 2 the identity column.
    ''' </summary>
    Private Sub SaveTableNode(sender As Object, e As EventArgs) Handles btnTableApply.Click
        If Me.DesignMode <> True Then
            If tlScheme.FocusedNode.Level = 0 Then
                ' Only whitespace is rejected; a name that passes is stored untrimmed, so
                ' surrounding spaces are kept.
                If txtTableName.Text.Trim <> "" Then
                    tlScheme.FocusedNode.SetValue(0, txtTableName.Text)
                    tlScheme.FocusedNode.SetValue(7, txtTableDescription.Text)
                    tlScheme.FocusedNode.SetValue(2, txtIdentityColumn.Text)
                Else
                    XtraMessageBox.Show("يرجي تحديد اسم الجدول", "بيانات ناقصة", MessageBoxButtons.OK)
                End If
            Else
                ' When a column has focus, the edits go to its parent table instead, so the Apply
                ' button works from either level.
                If txtTableName.Text.Trim <> "" Then
                    tlScheme.FocusedNode.ParentNode.SetValue(0, txtTableName.Text)
                    tlScheme.FocusedNode.ParentNode.SetValue(7, txtTableDescription.Text)
                    tlScheme.FocusedNode.ParentNode.SetValue(2, txtIdentityColumn.Text)
                Else
                    XtraMessageBox.Show("يرجي تحديد اسم الجدول", "بيانات ناقصة", MessageBoxButtons.OK)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the column panel into the focused column node: cell 3 name, cell 7 description, cell
    ''' 5 data length and cell 6 the nullable flag. The data type in cell 4 is not written by this
    ''' handler.
    ''' </summary>
    Private Sub SaveColumnNode(sender As Object, e As EventArgs) Handles btnColumnApply.Click
        If Me.DesignMode <> True Then
            If tlScheme.FocusedNode.Level = 1 Then
                tlScheme.FocusedNode.SetValue(3, txtColumnName.Text)
                tlScheme.FocusedNode.SetValue(7, txtColumnDescription.Text)
                If tlScheme.FocusedNode Is Nothing = False AndAlso tlScheme.FocusedNode.Level = 1 Then tlScheme.FocusedNode.SetValue(5, txtDataLength.Text)
                tlScheme.FocusedNode.SetValue(6, chkNullable.Checked)
            Else
                XtraMessageBox.Show("يرجي تحديد عمود من الجدول", "تحذير", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub OnNewTableClick(sender As Object, e As ItemClickEventArgs) Handles bbiNewTable.ItemClick
        Dim NewTable As New frmNewTable
        NewTable.ShowDialog()
    End Sub

    Private Sub OnNewTableMenuClick(sender As Object, e As ItemClickEventArgs) Handles bbiNewTablePup.ItemClick
        Dim NewTable As New frmNewTable
        NewTable.ShowDialog()
    End Sub

    ''' <summary>
    ''' InsertAt is the focused table's index (its table's when a column has focus), so the new
    ''' table takes that position.
    ''' </summary>
    Private Sub InsertTableAboveFocused(sender As Object, e As ItemClickEventArgs) Handles bbiInsertTable.ItemClick
        Dim NewTable As New frmNewTable
        ' If() returns the parent when a column has focus and the node itself when a table has
        ' focus, so InsertAt is always a table-level index.
        NewTable.InsertAt = tlScheme.GetNodeIndex(If(tlScheme.FocusedNode.ParentNode, tlScheme.FocusedNode))
        NewTable.ShowDialog()
    End Sub

    Private Sub OnEditTableClick(sender As Object, e As ItemClickEventArgs) Handles bbiEditTable.ItemClick
        Dim EditTable As New frmEditTable
        EditTable.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only a level-0 node can start the delete; with a column focused a warning is shown and
    ''' nothing is removed.
    ''' </summary>
    Private Sub DeleteTable(sender As Object, e As ItemClickEventArgs) Handles bbiDeleteTable.ItemClick
        If tlScheme.FocusedNode.Level = 0 Then
            ' DeleteSelectedNodes acts on the tree's selection, so the confirmation covers
            ' whatever is selected, not only the focused node.
            If XtraMessageBox.Show("هل أنت واثق جداً أنك تود حذف الجدول الحالي ؟", "تأكيد", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                'Delete Table Action
                tlScheme.DeleteSelectedNodes()
            End If
        Else
            XtraMessageBox.Show("من فضلك حدد جدولاً لحذفه", "تحذير", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Sends the shared Delete button to the table or the column routine by the focused node's
    ''' level. The e argument is passed as Nothing, which works because neither target reads it. Any
    ''' exception, such as no focused node, is caught and the click then has no effect.
    ''' </summary>
    Private Sub OnDeleteTableOrColumnClick(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            If tlScheme.FocusedNode.Level = 0 Then
                DeleteTable(bbiDeleteTable, Nothing)
            Else
                DeleteColumn(bbiDeleteColumn, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the shared Insert button to table insertion or column insertion by level, with the
    ''' same Nothing argument and exception handling as the Delete button.
    ''' </summary>
    Private Sub OnInsertTableOrColumnClick(sender As Object, e As EventArgs) Handles btnInsert.Click
        Try
            If tlScheme.FocusedNode.Level = 0 Then
                InsertTableAboveFocused(bbiInsertTable, Nothing)
            Else
                InsertColumn(bbiInsertColumnPup, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnAddColumnClick(sender As Object, e As ItemClickEventArgs) Handles bbiAddColumn.ItemClick, bbiNewColumnPup.ItemClick
        Dim AddColumn As New frmAddColumn
        AddColumn.ShowDialog()
    End Sub

    ''' <summary>
    ''' After the project dialog closes, project files are rescanned only when a solution path is
    ''' set; an empty path skips the scan.
    ''' </summary>
    Private Sub OnEditProjectClick(sender As Object, e As ItemClickEventArgs) Handles bbiInfo.ItemClick
        Dim EditProject As New frmEditProject
        EditProject.ShowDialog()
        If SchemeTreeHelper.Project.SolutionPath <> "" Then
            SchemeTreeHelper.ScanProjectFiles()
        End If
    End Sub

    Private Sub OnSaveProjectAsClick(sender As Object, e As ItemClickEventArgs) Handles bbiSaveAsPup.ItemClick
        SchemeTreeHelper.Project.SaveProjectAs()
        ' The path caption is updated only when SaveTo is non-empty after the save; otherwise it
        ' keeps its previous text.
        If SchemeTreeHelper.Project.SaveTo <> "" Then bbiProjectPath.Caption = ProjectFileText.ProjectPathPrefix & SchemeTreeHelper.Project.SaveTo
    End Sub

    Private Sub OnSaveProjectClick(sender As Object, e As ItemClickEventArgs) Handles bbiSavePup.ItemClick
        SchemeTreeHelper.Project.SaveProject()
    End Sub

    ''' <summary>
    ''' With a table focused, InsertAt is 0 so the new column goes first. With a column focused,
    ''' InsertAt is that column's index among its siblings, so the new column takes its place. For
    ''' example, focusing the third column gives InsertAt = 2.
    ''' </summary>
    Private Sub InsertColumn(sender As Object, e As ItemClickEventArgs) Handles bbiInsertColumnPup.ItemClick
        If tlScheme.FocusedNode.Level = 0 Then
            Dim AddColumn As New frmAddColumn
            AddColumn.InsertAt = 0
            AddColumn.ShowDialog()
        Else
            Dim AddColumn As New frmAddColumn
            AddColumn.InsertAt = tlScheme.GetNodeIndex(tlScheme.FocusedNode)
            AddColumn.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Collects the selected siblings of the focused column into the shared _columns list, reading
    ''' each field from its fixed cell (2 auto increase, 3 name, 4 type, 5 length, 6 nullable, 7
    ''' description, 8 related column).
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If Me.DesignMode <> True Then
            Try
                ' The list is cleared first. If a table node has focus, its ParentNode is Nothing,
                ' the loop throws into the empty Catch, and _columns stays empty.
                _columns.Clear()
                For Each node As TreeListNode In tlScheme.FocusedNode.ParentNode.Nodes
                    If node.Selected Then
                        'Selected nodes detected, for each one
                        _currentColumn = New _Column
                        ' Copied columns are always marked as not primary key, whatever the source
                        ' column was.
                        _currentColumn.PrimeryKey = False
                        _currentColumn.AutoIncrease = node.GetValue(2)
                        _currentColumn.Name = node.GetValue(3)
                        _currentColumn.DataType = node.GetValue(4)
                        _currentColumn.DataLength = node.GetValue(5)
                        _currentColumn.AllowNullValues = node.GetValue(6)
                        _currentColumn.Description = node.GetValue(7)
                        _currentColumn.RelatedColumn = node.GetValue(8)
                        _columns.Add(_currentColumn)
                    End If
                Next
                ' Returns focus to the tree so the user can continue working with the keyboard
                ' after copying.
                tlScheme.Focus()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub OnEditColumnClick(sender As Object, e As ItemClickEventArgs) Handles bbiEditColumn.ItemClick
        Dim frmEditColumn As New frmEditColumn
        frmEditColumn.ShowDialog()
    End Sub

    Private Sub DeleteColumn(sender As Object, e As ItemClickEventArgs) Handles bbiDeleteColumn.ItemClick
        If Me.DesignMode <> True Then
            Try
                If tlScheme.FocusedNode.Level = 1 Then
                    If MsgBox("هل أنت واثق جداً أنك تود حذف العمود الحالي ؟", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "تأكيد") = MsgBoxResult.Yes Then
                        ' The parent table is captured before deletion because the focused node
                        ' itself is removed by the next call.
                        Dim table = tlScheme.FocusedNode.ParentNode
                        tlScheme.DeleteSelectedNodes()
                        'Refresh indexes
                        For Each masterNode As Global.DevExpress.XtraTreeList.Nodes.TreeListNode In table.Nodes
                            ' Column 0 of a column node holds its position. Rewriting it from
                            ' GetNodeIndex keeps positions 0-based and gap-free. For example,
                            ' deleting position 1 from 0,1,2,3 renumbers the rest 0,1,2. The
                            ' siblings are reached through the table of the focused column.
                            masterNode.SetValue(0, tlScheme.GetNodeIndex(masterNode))
                        Next
                    End If
                Else
                    MsgBox("من فضلك حدد عموداً لحذفه", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Runs on every timer tick and keeps the UI and the project object in step with the tree. An
    ''' empty SaveTo means no project is open, so all editing groups, buttons and panels are
    ''' disabled until a save path exists.
    ''' </summary>
    Private Sub RefreshRibbonState(sender As Object, e As EventArgs) Handles tmrTimer.Tick
        If Me.DesignMode <> True Then

            If SchemeTreeHelper.Project.SaveTo = "" Then
                rpgColumns.Enabled = False
                rpgDetails.Enabled = False
                rpgTables.Enabled = False
                bbiSaveProject.Enabled = False
                rpgReport.Enabled = False
                rpgVBNet.Enabled = False
                rpgSQL.Enabled = False
                bbiClose.Enabled = False
                bbiSavePup.Enabled = False
                bbiCodesVB.Enabled = False
                bbiReportAll.Enabled = False
                bbiCreateSql.Enabled = False

                gbColumn.Enabled = False
                gbTable.Enabled = False
                pnlShortCuts.Enabled = False
            Else
                rpgColumns.Enabled = True
                rpgDetails.Enabled = True
                rpgTables.Enabled = True
                bbiSaveProject.Enabled = True
                rpgReport.Enabled = True
                rpgVBNet.Enabled = True
                rpgSQL.Enabled = True
                bbiClose.Enabled = True
                bbiSavePup.Enabled = True
                bbiCodesVB.Enabled = True
                bbiReportAll.Enabled = True
                bbiCreateSql.Enabled = True

                gbColumn.Enabled = True
                gbTable.Enabled = True
                pnlShortCuts.Enabled = True
            End If

            ' A fresh table list is built from the tree on each tick and replaces Project.Tables,
            ' so the tree is the source of truth and any change made directly to Project.Tables is
            ' overwritten on the next tick.
            Dim MyTables As New List(Of _Table)
            MyTables.Capacity = 0

            For i As Integer = 0 To tlScheme.Nodes.Count - 1
                Dim Table As New _Table
                Table.Name = tlScheme.Nodes(i).GetValue(0)
                Table.Description = tlScheme.Nodes(i).GetValue(7)
                Table.IdentityColumn = tlScheme.Nodes(i).GetValue(2)
                For x = 0 To tlScheme.Nodes(i).Nodes.Count - 1
                    Dim MyColumn As TreeListNode = tlScheme.Nodes(i).Nodes.Item(x)
                    ' All nine cells of each column node (0 to 8) are passed positionally to
                    ' AddColumn, so the tree's cell layout and AddColumn's parameter order must
                    ' stay aligned.
                    Table.AddColumn(MyColumn.GetValue(0), MyColumn.GetValue(1), MyColumn.GetValue(2), MyColumn.GetValue(3), MyColumn.GetValue(4), MyColumn.GetValue(5), MyColumn.GetValue(6), MyColumn.GetValue(7), MyColumn.GetValue(8))
                Next
                MyTables.Add(Table)
            Next

            SchemeTreeHelper.Project.Tables = MyTables

            bbiDetails.Caption = "عدد الجداول : " & SchemeTreeHelper.Project.Tables.Count

            ' Sums the columns of every table for the status caption; with two tables of 3 and 5
            ' columns the caption shows 8.
            Dim TotalColumnsCount As Long = 0
            For i As Integer = 0 To SchemeTreeHelper.Project.Tables.Count - 1
                TotalColumnsCount += SchemeTreeHelper.Project.Tables(i).Columns.Count
            Next
            bbiColumnDetails.Caption = "إجمالي عدد الأعمدة : " & TotalColumnsCount


            If SchemeTreeHelper.Project.SaveTo <> "" Then
                ' An asterisk is appended to the title while CheckProjectState returns False; the
                ' title carries no project name when there is no save path.
                If Not SchemeTreeHelper.Project.CheckProjectState Then
                    Me.Text = "MEDBS " & SchemeTreeHelper.Project.ProjectTitle & " *"
                Else
                    Me.Text = "MEDBS " & SchemeTreeHelper.Project.ProjectTitle
                End If
            Else
                Me.Text = "MEDBS"
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the VB.NET code dialog modally; this button is enabled by the timer only while a
    ''' project save path is set.
    ''' </summary>
    Private Sub OnVbNetClick(sender As Object, e As ItemClickEventArgs) Handles bbiCodesVB.ItemClick
        Dim frmVBNet As New frmVBNet
        frmVBNet.ShowDialog()
    End Sub


#End Region


End Class
