' Edits one column of the schema tree in frmMain.tlScheme. Top-level nodes are tables, with the
' name in cell 0, and their children are columns whose cells 1 to 8 hold the key flag, increment
' seed, name, data type, limit, nullability, description and a Table.Column reference. The Load
' handler copies the focused node's cells into the controls. btnOK_Click checks the edit against
' the matching _Table in SchemeTreeHelper.Project and then writes the controls back into the same
' cells. A table node's cell 3 names one of its columns, and CheckEdit1 reads and sets that link.
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports Project

Public Class frmEditColumn

    ''' <summary>
    ''' Reads FocusedNode.ParentNode directly, so the focused node must be a column. The tables
    ''' offered for a reference leave out the column's own table.
    ''' </summary>
    Private Sub frmEditColumn_Load(sender As Object, e As EventArgs) Handles Me.Load

        For i = 0 To frmMain.tlScheme.Nodes.Count - 1

            If frmMain.tlScheme.Nodes(i).GetValue(0) <> frmMain.tlScheme.FocusedNode.ParentNode.GetValue(0) Then
                cbTables.Properties.Items.Add(frmMain.tlScheme.Nodes(i).GetValue(0))
            End If

        Next

        With frmMain.tlScheme.FocusedNode

            chk00Primery.Checked = .GetValue(1)

            ' A non-empty cell 2 means the column auto-increments. Checked is set before Text
            ' because chk01Increase_CheckedChanged resets the text to 1 or empty when the check
            ' state changes, so writing the stored seed afterwards keeps it.
            If .GetValue(2) <> "" Then
                chk01Increase.Checked = True
                TextEdit1.Text = .GetValue(2)
            Else
                chk01Increase.Checked = False
                TextEdit1.Text = ""
            End If

            txt00Name.Text = .GetValue(3)
            txt01Description.Text = .GetValue(7)
            ' The type is assigned before the limit, so if the type change refills the limit list
            ' through cb00DataTypes_SelectedIndexChanged, the stored limit written next still ends
            ' up in the box.
            cb00DataTypes.Text = .GetValue(4)
            cb01Limits.Text = .GetValue(5)


            chkNull.Checked = .GetValue(6)
            ' Cell 8 holds a reference as Table.Column, so "Users.Id" puts "Users" in cbTables and
            ' "Id" in cbColumns. A non-empty value is expected to contain the dot.
            If .GetValue(8) <> "" Then

                Dim arr = .GetValue(8).ToString.Split(".")

                cbTables.Text = arr(0)
                cbColumns.Text = arr(1)

            End If

        End With

        ' The box is ticked when the parent table's cell 3 names this column.
        If frmMain.tlScheme.FocusedNode.ParentNode.GetValue(3) = txt00Name.Text Then
            CheckEdit1.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Closes without touching the tree, so every edit made on the form is discarded.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' Stays an empty new _Table if no project table matches by name, and then the checks below
        ' find nothing. If two tables share a name, the last match wins.
        Dim table As New _Table

        ' A table node is matched by its own name, a column node by its parent's name.
        If frmMain.tlScheme.FocusedNode.Level = 0 Then
            For i As Integer = 0 To SchemeTreeHelper.Project.Tables.Count - 1
                If frmMain.tlScheme.FocusedNode.GetValue(0) = SchemeTreeHelper.Project.Tables(i).Name Then
                    table = SchemeTreeHelper.Project.Tables(i)
                End If
            Next
        Else
            For i As Integer = 0 To SchemeTreeHelper.Project.Tables.Count - 1
                If frmMain.tlScheme.FocusedNode.ParentNode.GetValue(0) = SchemeTreeHelper.Project.Tables(i).Name Then
                    table = SchemeTreeHelper.Project.Tables(i)
                End If
            Next
        End If

        '-------------------------------------------------------

        If table.HasPrimeryKey And chk00Primery.Checked And Not frmMain.tlScheme.FocusedNode.GetValue(1) Then
            ' Refuses only when the table already has a key and this column was not already the
            ' key, so re-saving the current key column passes. Both checks exit before any cell is
            ' written.
            MsgBox("Ошибка. Таблица содержит первичный ключ, невозможно создать еще один.")
            Exit Sub
        End If


        '-------------------------------------------------------
        For i As Integer = 0 To table.Columns.Count - 1
            ' A clash with another column's name counts only when the name was changed, since
            ' keeping the current cell 3 value is allowed. The check reads the project model, not
            ' the tree.
            If table.Columns(i).Name = txt00Name.Text And Not frmMain.tlScheme.FocusedNode.GetValue(3) = txt00Name.Text Then
                MsgBox("Ошибка. Запись с таким названием уже существует.")
                Exit Sub
            End If
        Next

        '-------------------------------------------------------

        With frmMain.tlScheme.FocusedNode

            ' From here the node's cells are overwritten. The designated-name handling below can
            ' only add to these writes and never rolls them back.
            .SetValue(1, chk00Primery.Checked)

            If chk01Increase.Checked Then
                .SetValue(2, TextEdit1.Text)
            Else
                .SetValue(2, "")
            End If

            .SetValue(3, txt00Name.Text)
            .SetValue(4, cb00DataTypes.Text)
            .SetValue(5, cb01Limits.Text)
            .SetValue(6, chkNull.Checked)
            .SetValue(7, txt01Description.Text)

            ' A reference is stored only when both parts are filled, so "Users" and "Id" give
            ' "Users.Id". Otherwise cell 8 is cleared.
            If cbTables.Text.Trim = "" OrElse cbColumns.Text.Trim = "" Then
                .SetValue(8, "")
            Else
                .SetValue(8, cbTables.Text & "." & cbColumns.Text)
            End If


            ' Only a ticked box updates the table's designated column. An unticked box leaves the
            ' table's cell 3 as it was.
            If CheckEdit1.Checked Then
                If frmMain.tlScheme.FocusedNode.Level = 1 Then

                    ' An empty cell 3 on the table means no column is designated yet, so it is set
                    ' without questions. Replacing an existing one needs a type containing "char",
                    ' which accepts char, nchar, varchar and nvarchar.
                    If frmMain.tlScheme.FocusedNode.ParentNode.GetValue(3).ToString <> "" Then


                        If cb00DataTypes.Text.Contains("char") Then

                            ' This node's cell 3 already holds the new name from the writes above,
                            ' so this compares the table's previous designated name with the new
                            ' one. A change asks for confirmation, and answering No leaves the
                            ' table unchanged.
                            If frmMain.tlScheme.FocusedNode.ParentNode.GetValue(3) <> frmMain.tlScheme.FocusedNode.GetValue(3) Then

                                Dim result = MsgBox("Ввиду изменения имени поля, все записи в таблице должны быть установлены на пустое значение." & vbCrLf & "Вы уверены?", vbQuestion + vbYesNo)

                                If result = vbYes Then
                                    frmMain.tlScheme.FocusedNode.ParentNode.SetValue(3, txt00Name.Text)
                                End If

                            Else
                                frmMain.tlScheme.FocusedNode.ParentNode.SetValue(3, txt00Name.Text)
                            End If

                        Else
                            ' The form still closes after this message, with the column's own
                            ' edits already saved.
                            MsgBox("Название таблицы может содержать только строковые данные.", vbInformation)
                        End If
                    Else
                        frmMain.tlScheme.FocusedNode.ParentNode.SetValue(3, txt00Name.Text)
                    End If
                Else

                    ' The same rules are applied to the focused node itself when it is not at
                    ' level 1.
                    If frmMain.tlScheme.FocusedNode.GetValue(3).ToString <> "" Then


                        If cb00DataTypes.Text.Contains("char") Then

                            If frmMain.tlScheme.FocusedNode.GetValue(3) <> txt00Name.Text Then

                                Dim result = MsgBox("Ввиду изменения имени поля, все записи в таблице должны быть установлены на пустое значение." & vbCrLf & "Вы уверены?", vbQuestion + vbYesNo)

                                If result = vbYes Then
                                    frmMain.tlScheme.FocusedNode.SetValue(3, txt00Name.Text)
                                End If

                            Else
                                frmMain.tlScheme.FocusedNode.SetValue(3, txt00Name.Text)
                            End If

                        Else
                            MsgBox("Название таблицы может содержать только строковые данные.", vbInformation)
                        End If
                    Else
                        frmMain.tlScheme.FocusedNode.SetValue(3, txt00Name.Text)
                    End If
                End If

            End If

        End With

        Me.Close()

    End Sub

    ''' <summary>
    ''' Clears the list, then adds the column names (cell 3 of each child) of every top-level node
    ''' whose name equals the chosen table. With two tables of the same name, both sets of columns
    ''' appear.
    ''' </summary>
    Private Sub cbTables_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTables.SelectedIndexChanged

        cbColumns.Properties.Items.Clear()

        For Each item As TreeListNode In frmMain.tlScheme.Nodes

            If item.GetValue(0) = cbTables.Text Then

                For Each column As TreeListNode In item.Nodes
                    cbColumns.Properties.Items.Add(column.GetValue(3))
                Next

            End If

        Next

    End Sub

    Private Sub cb00DataTypes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb00DataTypes.SelectedIndexChanged

        ' Every list starts with a blank entry, and SelectedIndex 0 selects it. Choosing a type
        ' therefore clears the limit text, and the added sizes are only suggestions to pick from.
        cb01Limits.Properties.Items.Clear()
        cb01Limits.Properties.Items.Add("")

        ' The case number is the item's position in cb00DataTypes, so these cases depend on the
        ' order of that list's items.
        Select Case cb00DataTypes.SelectedIndex
            Case 0
                'bigint
                cb01Limits.Properties.Items.Add("8")
                cb01Limits.SelectedIndex = 0

            Case 1
                'binary 'Fixed-length binary data with a length of n bytes.' n is a value from 1 through 8,000.
                cb01Limits.Properties.Items.Add("50")
                cb01Limits.SelectedIndex = 0

            Case 2 'bit
                cb01Limits.Properties.Items.Add("1")
                cb01Limits.SelectedIndex = 0


            Case 3
                'char(n)
                'Fixed-length character data with a length of n bytes. n must be a value from 1 through 8,000.
                cb01Limits.Properties.Items.Add("50")
                cb01Limits.SelectedIndex = 0

            Case 4
                ' date
                cb01Limits.Properties.Items.Add("10")
                cb01Limits.SelectedIndex = 0

            Case 5
                'datetime
                cb01Limits.Properties.Items.Add("10")
                cb01Limits.SelectedIndex = 0

            Case 6
                'datetime2
                cb01Limits.Properties.Items.Add("23")
                cb01Limits.SelectedIndex = 0

            Case 7 'decimal int,int
                ' A two-part limit such as "8,9" is kept as one text value.
                cb01Limits.Properties.Items.Add("8,9")
                cb01Limits.SelectedIndex = 0

            Case 8 'float
                cb01Limits.Properties.Items.Add("8")
                cb01Limits.SelectedIndex = 0

            Case 9
                'image
                cb01Limits.Properties.Items.Add("2147483647")
                cb01Limits.SelectedIndex = 0

            Case 10
                'int
                cb01Limits.Properties.Items.Add("4")
                cb01Limits.SelectedIndex = 0

            Case 11
                'money
                cb01Limits.Properties.Items.Add("8")
                cb01Limits.SelectedIndex = 0

            Case 12
                'nchar
                cb01Limits.Properties.Items.Add("20")
                cb01Limits.SelectedIndex = 0

            Case 13
                'ntext
                cb01Limits.Properties.Items.Add("8")
                cb01Limits.SelectedIndex = 0

            Case 14
                'numeric
                'Fixed precision and scale numeric data from -10^38 +1 through 10 ^38 -1.
                cb01Limits.Properties.Items.Add("9,10")
                cb01Limits.SelectedIndex = 0

            Case 15
                'nvarchar[(n | max)]
                cb01Limits.Properties.Items.Add("50")
                cb01Limits.SelectedIndex = 0

            Case 16
                'real
                cb01Limits.Properties.Items.Add("4")
                cb01Limits.SelectedIndex = 0

            Case 17
                'smalldatetime
                cb01Limits.Properties.Items.Add("16")
                cb01Limits.Properties.Items.Add("10")
                cb01Limits.Properties.Items.Add("8")
                cb01Limits.Properties.Items.Add("7")
                cb01Limits.SelectedIndex = 0

            Case 18
                cb01Limits.Properties.Items.Add("16")
                cb01Limits.Properties.Items.Add("10")
                cb01Limits.Properties.Items.Add("8")
                cb01Limits.Properties.Items.Add("7")
                cb01Limits.Properties.Items.Add("6")
                cb01Limits.SelectedIndex = 0

            Case 19
                'smallmoney
                cb01Limits.Properties.Items.Add("")
                cb01Limits.SelectedIndex = 0

            Case 20
                'text
                cb01Limits.Properties.Items.Add("16")
                cb01Limits.Properties.Items.Add("10")
                cb01Limits.Properties.Items.Add("8")
                cb01Limits.Properties.Items.Add("7")
                cb01Limits.SelectedIndex = 0

            Case 21
                'time
                cb01Limits.Properties.Items.Add("16")
                cb01Limits.Properties.Items.Add("10")
                cb01Limits.Properties.Items.Add("8")
                cb01Limits.Properties.Items.Add("7")
                cb01Limits.Properties.Items.Add("6")
                cb01Limits.SelectedIndex = 0

            Case 22
                'timestamp
                cb01Limits.Properties.Items.Add("")
                cb01Limits.SelectedIndex = 0

            Case 23
                'tinyint
                cb01Limits.Properties.Items.Add("1")
                cb01Limits.SelectedIndex = 0

            Case 24
                'varbinary
                'Variable-length binary data with a length of n bytes. n must be a value from 1 through 8,000.
                cb01Limits.Properties.Items.Add("20")
                cb01Limits.SelectedIndex = 0

            Case 25
                'varchar
                'Variable-length character data with a length of n bytes. n must be a value from 1 through 8,000.
                cb01Limits.Properties.Items.Add("MAX")
                cb01Limits.Properties.Items.Add("6")
                cb01Limits.SelectedIndex = 0

            Case 26
                cb01Limits.Properties.Items.Add("")
                cb01Limits.SelectedIndex = 0

        End Select
    End Sub

    ''' <summary>
    ''' Ticking enables the seed box with a default of 1. Unticking disables and clears it, which
    ''' btnOK_Click then stores as an empty cell 2.
    ''' </summary>
    Private Sub chk01Increase_CheckedChanged(sender As Object, e As EventArgs) Handles chk01Increase.CheckedChanged
        If chk01Increase.Checked Then
            TextEdit1.Enabled = True
            TextEdit1.Text = 1
        Else
            TextEdit1.Enabled = False
            TextEdit1.Text = String.Empty
        End If
    End Sub

    Private Sub txt01Description_Leave(sender As Object, e As EventArgs) Handles txt01Description.Leave

    End Sub

End Class
