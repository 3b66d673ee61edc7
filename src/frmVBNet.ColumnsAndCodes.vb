' Builds code text from the columns of the table selected in lstTables and shows it in the
' fctbTransactions editor. Clicking lstTables or pressing a key in srcSearch reloads the tlColumns
' tree through ShowTableColumns. In that tree, cell 5 of each node is a selection flag and cell 9
' holds an object path picked through frmSelectObject. GenerateScript turns every node with a path
' into a Create_Code_Edit block, while OnGenerateClick hands the editor text to one of the
' Create_Simple or Create_FindDuplicate builders. Editor text can be stored under a name in
' tlCodes and reloaded by focusing that entry.
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports Project
Imports Resources
Imports ScriptResources

Partial Public Class frmVBNet
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills both ByRef outputs from a type name, each output coming from the string table or being
    ''' an empty string. A name that matches no case leaves both outputs as the caller passed them.
    ''' Several cases share the same pair, for example "String" and four other table entries all
    ''' yield entries 22890 and 13586, so changing one shared pair changes every type that uses it.
    ''' </summary>
    Private Sub ResolveDataTypeInfo(ByVal TypeLanguage As String, ByRef TypeCodeID As String, ByRef TypeCodeIDSingle As String)
        Select Case TypeLanguage
            Case StringTable.GetString(9828)
                TypeCodeID = StringTable.GetString(22890)
                TypeCodeIDSingle = StringTable.GetString(22896)
            Case StringTable.GetString(9846)
                TypeCodeID = StringTable.GetString(22906)
                TypeCodeIDSingle = StringTable.GetString(22922)
            Case "Integer"
                TypeCodeID = StringTable.GetString(22936)
                TypeCodeIDSingle = StringTable.GetString(22962)
            Case StringTable.GetString(9876)
                TypeCodeID = StringTable.GetString(22986)
                TypeCodeIDSingle = StringTable.GetString(23030)
            Case "Single"
                TypeCodeID = StringTable.GetString(23072)
                TypeCodeIDSingle = StringTable.GetString(23096)
            Case "Double"
                TypeCodeID = StringTable.GetString(23118)
                TypeCodeIDSingle = StringTable.GetString(23134)
            Case "Decimal"
                TypeCodeID = StringTable.GetString(23154)
                TypeCodeIDSingle = StringTable.GetString(23182)
            Case "UInteger"
                TypeCodeID = StringTable.GetString(23208)
                TypeCodeIDSingle = StringTable.GetString(23254)
            Case "Long"
                TypeCodeID = StringTable.GetString(23298)
                TypeCodeIDSingle = StringTable.GetString(23326)
            Case "ULong"
                TypeCodeID = StringTable.GetString(23352)
                TypeCodeIDSingle = StringTable.GetString(23378)
            Case StringTable.GetString(9992)
                TypeCodeID = StringTable.GetString(23402)
                TypeCodeIDSingle = StringTable.GetString(23426)
            Case StringTable.GetString(10012)
                TypeCodeID = StringTable.GetString(23450)
                TypeCodeIDSingle = StringTable.GetString(23426)
            Case StringTable.GetString(10034)
                TypeCodeID = StringTable.GetString(23474)
                TypeCodeIDSingle = StringTable.GetString(23498)
            Case StringTable.GetString(10064)
                TypeCodeID = StringTable.GetString(23450)
                TypeCodeIDSingle = StringTable.GetString(23426)
            Case StringTable.GetString(10076)
                TypeCodeID = StringTable.GetString(23522)
                TypeCodeIDSingle = StringTable.GetString(23542)
            Case StringTable.GetString(10088)
                TypeCodeID = StringTable.GetString(23450)
                TypeCodeIDSingle = StringTable.GetString(23426)
            Case StringTable.GetString(10120)
                ' This type gets empty strings rather than table entries, as do four other cases
                ' below.
                TypeCodeID = ""
                TypeCodeIDSingle = ""
            Case "String"
                TypeCodeID = StringTable.GetString(22890)
                TypeCodeIDSingle = StringTable.GetString(13586)
            Case StringTable.GetString(10154)
                TypeCodeID = StringTable.GetString(22890)
                TypeCodeIDSingle = StringTable.GetString(13586)
            Case StringTable.GetString(10172)
                TypeCodeID = ""
                TypeCodeIDSingle = ""
            Case StringTable.GetString(10184)
                TypeCodeID = StringTable.GetString(22890)
                TypeCodeIDSingle = StringTable.GetString(13586)
            Case StringTable.GetString(10198)
                TypeCodeID = StringTable.GetString(22890)
                TypeCodeIDSingle = StringTable.GetString(13586)
            Case StringTable.GetString(10218)
                TypeCodeID = ""
                TypeCodeIDSingle = ""
            Case StringTable.GetString(10232)
                TypeCodeID = ""
                TypeCodeIDSingle = ""
            Case StringTable.GetString(10242)
                TypeCodeID = StringTable.GetString(22890)
                TypeCodeIDSingle = StringTable.GetString(13586)
            Case StringTable.GetString(10258)
                TypeCodeID = StringTable.GetString(22890)
                TypeCodeIDSingle = StringTable.GetString(13586)
            Case StringTable.GetString(10280)
                TypeCodeID = ""
                TypeCodeIDSingle = ""
        End Select
    End Sub

    ''' <summary>
    ''' Any exception from ShowTableColumns is caught and discarded here, so the form stays open and
    ''' the tree keeps whatever state the failed load left.
    ''' </summary>
    Private Sub OnTablesLoad(sender As System.Object, e As System.EventArgs) Handles lstTables.Click
        Try
            ShowTableColumns(lstTables, Nothing)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on every key press in srcSearch, not only Enter, so each keystroke reloads the columns
    ''' of the table currently selected in lstTables.
    ''' </summary>
    Private Sub OnTablesReload(sender As System.Object, e As System.EventArgs) Handles srcSearch.KeyDown

        Try
            ShowTableColumns(lstTables, Nothing)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only root-level nodes of tlColumns are visited, so child nodes keep their flags.
    ''' </summary>
    Private Sub SelectAllColumns(sender As System.Object, e As System.EventArgs) Handles btnSelectAll.Click
        For ii As Integer = 0 To tlColumns.Nodes.Count - 1
            tlColumns.Nodes(ii).SetValue(5, True)

        Next

    End Sub

    Private Sub DeselectAllColumns(sender As System.Object, e As System.EventArgs) Handles btnDeselectAll.Click
        For ii As Integer = 0 To tlColumns.Nodes.Count - 1
            tlColumns.Nodes(ii).SetValue(5, False)

        Next

    End Sub

    ''' <summary>
    ''' Each node index aa is passed on as a column index, so this only produces correct code while
    ''' tlColumns lists its nodes in the same order as the selected table's Columns collection.
    ''' </summary>
    Private Sub GenerateScript(sender As System.Object, e As System.EventArgs) Handles btnControl.Click
        Dim strbAll As New StringBuilder

        strbAll.AppendLine("Namespace Edit_Controls")
        strbAll.AppendLine()

        For aa As Integer = 0 To tlColumns.Nodes.Count - 1
            ' A cell holding Nothing compares equal to "" in this late-bound comparison, so nodes
            ' without an object path are skipped as well.
            If tlColumns.Nodes(aa).GetValue(9) <> "" Then
                strbAll.AppendLine(Create_Code_Edit(aa, tlColumns.Nodes(aa).GetValue(9)))
            End If
        Next

        strbAll.AppendLine()
        ' The fixed closing lines come from the string table and follow every generated block,
        ' even when no node produced code.
        strbAll.AppendLine(StringTable.GetString(23676))
        strbAll.AppendLine(StringTable.GetString(23742))
        strbAll.AppendLine()
        strbAll.AppendLine(StringTable.GetString(23784))
        strbAll.AppendLine(StringTable.GetString(23804))
        strbAll.AppendLine()
        strbAll.AppendLine("End Namespace")


        ' The generated text replaces whatever the editor held, including text not yet saved to
        ' tlCodes.
        fctbTransactions.Text = strbAll.ToString
    End Sub

    ''' <summary>
    ''' Returns one block of code for a single column. The block opens with an End Get line, and
    ''' after that comes a template picked from the column's data type, its related column and its
    ''' null setting. A type that no branch matches, such as one without "Integer", a numeric name
    ''' or "String" in it, yields only the End Get line.
    ''' </summary>
    Private Function Create_Code_Edit(ByVal columnIndex As Long, ByVal objectColumn As String)
        Dim returnItem As New StringBuilder

        ' The path must contain at least one dot, and only the piece after the first dot is used:
        ' for "Customer.Name", tableObject becomes "Name".
        Dim partObject() As String = objectColumn.Split(".")
        Dim tableObject As String = partObject(1).Trim
        Dim tableID As Long = -1
        ' The first table whose name equals the list selection wins, and tableID stays -1 when
        ' nothing matches.
        For ii As Integer = 0 To SchemeTreeHelper.Project.Tables.Count - 1
            If SchemeTreeHelper.Project.Tables(ii).Name = lstTables.SelectedItem Then
                tableID = ii
                Exit For
            End If
        Next

        Dim controlTable As _Table = SchemeTreeHelper.Project.Tables(tableID)

        ' Branch order decides the template. The integer branches take types that start with
        ' "Integer", so UInteger columns reach the Single/Double group.
        If controlTable.Columns(columnIndex).DataType.StartsWith("Integer") And controlTable.Columns(columnIndex).RelatedColumn.Trim = "" And controlTable.Columns(columnIndex).AllowNullValues = True Then
            ' In every template, {0} is the full object path, {1} is the part after the dot and
            ' {2} is the column description. The two string templates below also take the data
            ' length as {3}.
            returnItem.AppendLine(String.Format(ProjectTemplates.CheckForIntegerValues, objectColumn, tableObject, controlTable.Columns(columnIndex).Description))
        ElseIf controlTable.Columns(columnIndex).DataType.StartsWith("Integer") And controlTable.Columns(columnIndex).RelatedColumn.Trim = "" And controlTable.Columns(columnIndex).AllowNullValues = False Then
            returnItem.AppendLine(String.Format(ProjectTemplates.CheckForNotNullIntegerValues, objectColumn, tableObject, controlTable.Columns(columnIndex).Description))
        ElseIf controlTable.Columns(columnIndex).DataType.StartsWith("Integer") And controlTable.Columns(columnIndex).RelatedColumn.Trim <> "" Then
            returnItem.AppendLine(String.Format(ProjectTemplates.RelatedColumn, objectColumn, tableObject, controlTable.Columns(columnIndex).Description))
        ElseIf (controlTable.Columns(columnIndex).DataType.Contains("Single") Or controlTable.Columns(columnIndex).DataType.Contains("Double") Or controlTable.Columns(columnIndex).DataType.Contains("Decimal") Or controlTable.Columns(columnIndex).DataType.Contains("UInteger") Or controlTable.Columns(columnIndex).DataType.Contains("Long") Or controlTable.Columns(columnIndex).DataType.Contains("ULong")) And controlTable.Columns(columnIndex).AllowNullValues = True Then
            returnItem.AppendLine(String.Format(ProjectTemplates.CheckForDoubleValues, objectColumn, tableObject, controlTable.Columns(columnIndex).Description))
        ElseIf (controlTable.Columns(columnIndex).DataType.Contains("Single") Or controlTable.Columns(columnIndex).DataType.Contains("Double") Or controlTable.Columns(columnIndex).DataType.Contains("Decimal") Or controlTable.Columns(columnIndex).DataType.Contains("UInteger") Or controlTable.Columns(columnIndex).DataType.Contains("Long") Or controlTable.Columns(columnIndex).DataType.Contains("ULong")) And controlTable.Columns(columnIndex).AllowNullValues = False Then
            returnItem.AppendLine(String.Format(ProjectTemplates.CheckForNotNullDoubleValues, objectColumn, tableObject, controlTable.Columns(columnIndex).Description))
        ElseIf controlTable.Columns(columnIndex).DataType.Contains("String") And controlTable.Columns(columnIndex).AllowNullValues = True Then
            returnItem.AppendLine(String.Format(ProjectTemplates.CheckForLength, objectColumn, tableObject, controlTable.Columns(columnIndex).Description, controlTable.Columns(columnIndex).DataLength))
        ElseIf controlTable.Columns(columnIndex).DataType.Contains("String") And controlTable.Columns(columnIndex).AllowNullValues = False Then
            returnItem.AppendLine(String.Format(ProjectTemplates.CheckForLengthNotEmpty, objectColumn, tableObject, controlTable.Columns(columnIndex).Description, controlTable.Columns(columnIndex).DataLength))
        End If

        Return "        End Get" & vbCrLf & returnItem.ToString
    End Function

    ''' <summary>
    ''' Saves the editor text as a new tlCodes node, with the entered name as cell 0 and the text as
    ''' cell 1. The text is read into the node before the editor is cleared. Cancelling the dialog
    ''' leaves both the list and the editor unchanged.
    ''' </summary>
    Private Sub AddCodeEntry(sender As System.Object, e As System.EventArgs) Handles btnAddToCodeList.Click
        Dim frm As New frmInput
        If frm.ShowDialog("Name", "Choose a Trandaction Name", "") = Windows.Forms.DialogResult.OK Then
            tlCodes.Nodes.Add(frm.Answer, fctbTransactions.Text)
            fctbTransactions.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' The Nothing check covers focus moving to no node, for example when tlCodes is empty.
    ''' </summary>
    Private Sub OnCodeNodeFocused(sender As System.Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlCodes.FocusedNodeChanged

        If tlCodes.FocusedNode Is Nothing = False Then
            ' Cell 1 holds the text stored by AddCodeEntry, and it overwrites the editor without
            ' saving its current content.
            fctbTransactions.Text = tlCodes.FocusedNode.GetValue(1)
        End If
    End Sub

    ''' <summary>
    ''' The chosen object goes into cell 9 of the focused node, the cell that GenerateScript later
    ''' reads to decide which columns get code.
    ''' </summary>
    Private Sub PickColumnObject(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnObject.ButtonClick
        If frmSelectObject.ShowDialog = Windows.Forms.DialogResult.OK Then
            tlColumns.FocusedNode.SetValue(9, frmSelectObject.ObjectItem)

        End If
    End Sub

    ''' <summary>
    ''' With RadioGroup1 at index 0, the RadioGroup2 index from 0 to 4 picks the builder. Any other
    ''' RadioGroup2 index leaves the editor unchanged.
    ''' </summary>
    Private Sub OnGenerateClick(sender As System.Object, e As System.EventArgs) Handles btnMakeCode.Click
        Try
            If RadioGroup1.SelectedIndex = 0 Then 'SQL
                Select Case RadioGroup2.SelectedIndex
                    Case 0 'Add
                        fctbTransactions.Text = Create_SimpleAdd()
                    Case 1 'Edit
                        fctbTransactions.Text = Create_SimpleEdit()
                    Case 2 'Delete
                        fctbTransactions.Text = Create_SimpleDelete()
                    Case 3 'Duplicate Simple
                        fctbTransactions.Text = Create_SimpleDuplicate()
                    Case 4 'Duplicate Find
                        fctbTransactions.Text = Create_FindDuplicate()
                End Select

            ElseIf RadioGroup1.SelectedIndex = 1 Then 'VB
                ' Index 1 only shows a message from the string table and generates nothing.
                MsgBox(StringTable.GetString(24248))
            End If

        Catch ex As Exception
            ' This message is shown for any exception thrown by the builders, whatever its real
            ' cause.
            MsgBox("No Table is been selected, or you don't have the table columns selected. Please resolve this issue and try again.")
        End Try

    End Sub
End Class
