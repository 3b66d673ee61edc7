Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports MZEasyDataBaseSchema
Imports Project

''' <summary>Table and column jobs in the schema tree, through the dialogs, panels and short-cuts.</summary>
Public Class TableColumnTests
    ''' <summary>
    ''' xUnit makes a new instance per test, so each test gets its own main form and tree.
    ''' </summary>
    Private ReadOnly m_Main As frmMain = NewMainForm()

    Public Sub New()
        ' A fresh project that is never saved; tests build their tables in the tree through
        ' SchemeTreeHelper.
        SchemeTreeHelper.Project = New clsProject(Path.Combine(Path.GetTempPath(), "mzdb" & Guid.NewGuid.ToString("N")), "Shop", "ShopDb", "", "")
    End Sub

    ''' <summary>A table with these columns (all text, no key), as the project file gives them.</summary>
    Private Function AddTable(name As String, ParamArray columns As String()) As TreeListNode
        ' The new table is added at the end, and focus moves to it before its columns are added.
        SchemeTreeHelper.AddSchemeNode(name, name & " description", "")
        m_Main.tlScheme.FocusedNode = m_Main.tlScheme.Nodes.LastNode
        For Each c As String In columns
            ' Each column: not key, no seed value, given name, nvarchar of length 50, nullable, no
            ' description or relation, which is what the panel test reads back.
            SchemeTreeHelper.AddChildNode(False, "", c, "nvarchar", "50", True, "", "")
        Next
        Tick(m_Main)
        Return m_Main.tlScheme.Nodes.LastNode
    End Function

    Private Function Names(nodes As TreeListNodes, column As Integer) As String
        ' Field 0 is a table's name or a column's position, 1 the key flag and 3 the column name,
        ' as the asserts use them.
        Return String.Join(",", nodes.Select(Function(n) Convert.ToString(n.GetValue(column))))
    End Function

    ''' <summary>
    ''' With closeAfter False the dialog stays open, so one dialog can add several tables.
    ''' </summary>
    Private Shared Function NewTable(name As String, Optional closeAfter As Boolean = False) As Action(Of Form)
        Return Sub(f)
                   Find(Of TextEdit)(f, "txtTableName").Text = name
                   Find(Of CheckEdit)(f, "chkCloseAfter").Checked = closeAfter
                   Find(Of SimpleButton)(f, "btnOK").PerformClick()
               End Sub
    End Function

    ''' <summary>Fills the new column dialog; the name is made from the description.</summary>
    Private Shared Function NewColumn(description As String, typeIndex As Integer, primaryKey As Boolean, Optional closeAfter As Boolean = True, Optional related As String = "") As Action(Of Form)
        Return Sub(f)
                   Find(Of TextEdit)(f, "txt01Description").Text = description
                   Find(Of ComboBoxEdit)(f, "cb00DataTypes").SelectedIndex = typeIndex
                   Find(Of CheckEdit)(f, "chk00Primery").Checked = primaryKey
                   If related <> "" Then
                       ' "Orders.Id" splits into table Orders and column Id for the two combos.
                       Find(Of ComboBoxEdit)(f, "cbTables").Text = related.Split("."c)(0)
                       Find(Of ComboBoxEdit)(f, "cbColumns").Text = related.Split("."c)(1)
                   End If
                   Find(Of CheckEdit)(f, "chk02Close").Checked = closeAfter
                   Find(Of SimpleButton)(f, "btnOK").PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub NewTableAddsTablesAtTheEndAndCloseAfterClosesTheDialog()
        AddTable("Customers")
        OnDialogs(Sub(f)
                      NewTable("Orders")(f)
                      ' The first table was added without Close After, so the dialog must still be
                      ' showing.
                      Assert.True(f.Visible)
                      NewTable("Items", closeAfter:=True)(f)
                  End Sub)
        m_Main.bbiNewTable.PerformClick()
        Assert.Equal("Customers,Orders,Items", Names(m_Main.tlScheme.Nodes, 0))
    End Sub

    <Fact>
    Public Sub NewTableRefusesADuplicateNameAndAnEmptyNameWithItsMessage()
        AddTable("Customers")
        Dim messages As New List(Of String)
        Dim tell As Action(Of Form) = Sub(f)
                                          messages.Add(f.Text)
                                          f.DialogResult = DialogResult.OK
                                      End Sub
        OnDialogs(Sub(f)
                      NewTable("Customers")(f)
                      ' A name of spaces only counts as empty and is refused like a duplicate.
                      NewTable("  ")(f)
                      Find(Of SimpleButton)(f, "btnCancel").PerformClick()
                  End Sub, tell, tell)
        m_Main.bbiNewTablePup.PerformClick()
        Assert.Equal({"Table name error", "Table name error"}, messages)
        ' Both names were refused, so Customers stays the only table.
        Assert.Equal(1, m_Main.tlScheme.Nodes.Count)
    End Sub

    <Fact>
    Public Sub InsertTableTakesTheFocusedTablesPlace()
        AddTable("Customers")
        ' A column of Orders is focused, so the inserted table goes before Orders, the table that
        ' owns it.
        m_Main.tlScheme.FocusedNode = AddTable("Orders", "Id").Nodes(0)
        OnDialogs(Sub(f)
                      Find(Of TextEdit)(f, "txtDescription").Text = "Things sold"
                      NewTable("Items", closeAfter:=True)(f)
                  End Sub)
        m_Main.bbiInsertTable.PerformClick()
        Assert.Equal("Customers,Items,Orders", Names(m_Main.tlScheme.Nodes, 0))
        Assert.Same(m_Main.tlScheme.Nodes(1), m_Main.tlScheme.FocusedNode)
        ' Field 7 of the new table holds the typed description and field 8 stays empty.
        Assert.Equal({"Things sold", ""}, {m_Main.tlScheme.Nodes(1).GetValue(7), m_Main.tlScheme.Nodes(1).GetValue(8)})
    End Sub

    <Fact>
    Public Sub EditTableInTheDialogAndInThePanel()
        Dim table As TreeListNode = AddTable("Customers", "Name")
        OnDialogs(Sub(f)
                      Assert.Equal("Customers", Find(Of TextEdit)(f, "txtTableName").Text)
                      Find(Of TextEdit)(f, "txtTableName").Text = "Clients"
                      Find(Of TextEdit)(f, "txtDesc").Text = "Who buys"
                      Find(Of SimpleButton)(f, "OkButton").PerformClick()
                  End Sub)
        Press(m_Main.btnEdit)
        Assert.Equal({"Clients", "Who buys"}, {table.GetValue(0), table.GetValue(7)})
        m_Main.tlScheme.FocusedNode = table.Nodes(0)
        m_Main.txtTableName.Text = "Buyers"
        Press(m_Main.btnTableApply)
        Assert.Equal("Buyers", table.GetValue(0))
        m_Main.txtTableName.Text = ""
        OnDialogs(Answer(DialogResult.OK))
        ' An empty name is refused with a message and the table keeps the name Buyers.
        Press(m_Main.btnTableApply)
        Assert.Equal("Buyers", table.GetValue(0))
    End Sub

    <Fact>
    Public Sub DeleteTableAfterTheConfirmationAndWarnOnAColumn()
        Dim customers As TreeListNode = AddTable("Customers", "Name")
        AddTable("Orders")
        m_Main.tlScheme.FocusedNode = customers.Nodes(0)
        OnDialogs(Answer(DialogResult.OK))
        m_Main.bbiDeleteTable.PerformClick()
        ' With a column focused, the table delete only warns, so both tables remain.
        Assert.Equal(2, m_Main.tlScheme.Nodes.Count)
        m_Main.tlScheme.FocusedNode = customers
        OnDialogs(Answer(DialogResult.Yes))
        Press(m_Main.btnDelete)
        Assert.Equal("Orders", Names(m_Main.tlScheme.Nodes, 0))
    End Sub

    <Fact>
    Public Sub NewColumnAddsTheColumnWithItsValuesAndKeepsOnePrimaryKeyAndUniqueNames()
        Dim orders As TreeListNode = AddTable("Orders", "Id")
        Dim customers As TreeListNode = AddTable("Customers")
        Dim refused As Integer
        Dim tell As Action(Of Form) = Sub(f)
                                          refused += 1
                                          f.DialogResult = DialogResult.OK
                                      End Sub
        OnDialogs(Sub(f)
                      ' First column: primary key related to Orders.Id, dialog kept open for the
                      ' next two tries.
                      NewColumn("Customer Id", 2, True, closeAfter:=False, related:="Orders.Id")(f)
                      Tick(m_Main)
                      ' Refused: the table already has its primary key.
                      NewColumn("Other Key", 2, True, closeAfter:=False)(f)
                      ' Refused: "Customer Id" makes the same name, col_CustomerId, as the first
                      ' column.
                      NewColumn("Customer Id", 2, False, closeAfter:=False)(f)
                      Find(Of SimpleButton)(f, "btnCancel").PerformClick()
                  End Sub, tell, tell)
        m_Main.bbiAddColumn.PerformClick()
        ' Both refusals reached the tell handlers, and only the first column was added.
        Assert.Equal(2, refused)
        Assert.Equal(1, customers.Nodes.Count)
        Dim column As TreeListNode = customers.Nodes(0)
        ' Position 0, key True, name built as col_ plus the description without spaces, the type
        ' at index 2, not nullable, the description and the relation.
        Assert.Equal({0, True, "col_CustomerId", "نوعي", False, "Customer Id", "Orders.Id"}, {column.GetValue(0), column.GetValue(1), column.GetValue(3), column.GetValue(4), column.GetValue(6), column.GetValue(7), column.GetValue(8)})
    End Sub

    <Fact>
    Public Sub InsertColumnTakesTheGivenPosition()
        Dim table As TreeListNode = AddTable("Customers", "A", "B")
        m_Main.tlScheme.FocusedNode = table.Nodes(1)
        OnDialogs(NewColumn("New", 2, False))
        m_Main.bbiInsertColumnPup.PerformClick()
        ' Inserted at the focused column's place, position 1, pushing B down.
        Assert.Equal("A,col_New,B", Names(table.Nodes, 3))
    End Sub

    <Fact>
    Public Sub EditColumnInTheDialogKeepsItsRelationAndThePanelAppliesToColumnsOnly()
        AddTable("Orders", "Id")
        Dim customers As TreeListNode = AddTable("Customers")
        OnDialogs(NewColumn("Order Ref", 2, False, related:="Orders.Id"))
        m_Main.bbiNewColumnPup.PerformClick()
        m_Main.tlScheme.FocusedNode = customers.Nodes(0)
        ' The table's field 3 is given another value first, so the later equality proves the edit
        ' wrote it.
        customers.SetValue(3, "Ref")
        OnDialogs(Sub(f)
                      Assert.Equal({"Orders", "Id"}, {Find(Of ComboBoxEdit)(f, "cbTables").Text, Find(Of ComboBoxEdit)(f, "cbColumns").Text})
                      ' Each type gets its own lengths (the list held "time" twice).
                      Dim types = Find(Of ComboBoxEdit)(f, "cb00DataTypes")
                      types.SelectedIndex = types.Properties.Items.IndexOf("varchar")
                      Assert.Equal({"", "MAX", "6"}, Find(Of ComboBoxEdit)(f, "cb01Limits").Properties.Items.Cast(Of String))
                      types.SelectedIndex = types.Properties.Items.IndexOf("tinyint")
                      Assert.Equal({"", "1"}, Find(Of ComboBoxEdit)(f, "cb01Limits").Properties.Items.Cast(Of String))
                      ' A character column becomes the table's name field once the user says yes.
                      types.SelectedIndex = types.Properties.Items.IndexOf("nvarchar")
                      Find(Of CheckEdit)(f, "CheckEdit1").Checked = True
                      Find(Of TextEdit)(f, "txt01Description").Text = "Order"
                      Find(Of SimpleButton)(f, "btnOK").PerformClick()
                  End Sub, Answer(DialogResult.Yes))
        m_Main.bbiEditColumn.PerformClick()
        Assert.Equal({"Order", "Orders.Id"}, {customers.Nodes(0).GetValue(7), customers.Nodes(0).GetValue(8)})
        ' After the Yes answer, the table's field 3 holds this column's name.
        Assert.Equal(customers.Nodes(0).GetValue(3), customers.GetValue(3))
        m_Main.txtColumnName.Text = "OrderId"
        m_Main.txtColumnDescription.Text = "The order"
        m_Main.chkNullable.Checked = True
        Press(m_Main.btnColumnApply)
        ' The panel writes name to field 3, description to field 7 and nullable to field 6.
        Assert.Equal({"OrderId", "The order", True}, {customers.Nodes(0).GetValue(3), customers.Nodes(0).GetValue(7), customers.Nodes(0).GetValue(6)})
        m_Main.tlScheme.FocusedNode = customers
        m_Main.txtColumnName.Text = "Changed"
        OnDialogs(Answer(DialogResult.OK))
        Press(m_Main.btnColumnApply)
        ' With the table focused, apply shows a message and the column keeps its name.
        Assert.Equal("OrderId", customers.Nodes(0).GetValue(3))
    End Sub

    <Fact>
    Public Sub DeleteColumnRenumbersTheRest()
        Dim table As TreeListNode = AddTable("Customers", "A", "B", "C", "D")
        m_Main.tlScheme.FocusedNode = table.Nodes(1)
        OnDialogs(Answer(DialogResult.Yes))
        Press(m_Main.btnDelete)
        Assert.Equal("A,C,D", Names(table.Nodes, 3))
        ' Positions are renumbered after the delete, leaving no gap where B was.
        Assert.Equal("0,1,2", Names(table.Nodes, 0))
    End Sub

    <Fact>
    Public Sub MoveColumnUpAndDownRenumbers()
        Dim table As TreeListNode = AddTable("Customers", "A", "B", "C")
        m_Main.tlScheme.FocusedNode = table.Nodes(2)
        ' C moves above B, and positions are renumbered to 0,1,2.
        Press(m_Main.btnMoveUp)
        Assert.Equal("A,C,B", Names(table.Nodes, 3))
        Assert.Equal("0,1,2", Names(table.Nodes, 0))
        m_Main.tlScheme.FocusedNode = table.Nodes(0)
        Press(m_Main.btnMoveDown)
        ' A, now first, moves below C.
        Assert.Equal("C,A,B", Names(table.Nodes, 3))
        Assert.Equal("0,1,2", Names(table.Nodes, 0))
    End Sub

    <Fact>
    Public Sub CopiedColumnsArePastedIntoTheFocusedTableWithoutThePrimaryKey()
        Dim customers As TreeListNode = AddTable("Customers", "Name", "City")
        Dim orders As TreeListNode = AddTable("Orders", "Id")
        ' Name is made primary key before copying; Name is focused and City selected, and both are
        ' copied.
        customers.Nodes(0).SetValue(1, True)
        m_Main.tlScheme.FocusedNode = customers.Nodes(0)
        customers.Nodes(1).Selected = True
        Press(m_Main.btnCopy)
        m_Main.tlScheme.FocusedNode = orders
        Press(m_Main.btnPaste)
        Assert.Equal("Id,Name,City", Names(orders.Nodes, 3))
        ' Pasted columns follow Id, and every key flag is False, Name's included.
        Assert.Equal("False,False,False", Names(orders.Nodes, 1))
    End Sub

    <Fact>
    Public Sub FocusShowsTheNodeInThePanelsAndTheDataTypeFillsTheLengths()
        Dim table As TreeListNode = AddTable("Customers", "Name")
        ' The table's field 2 is what the panel shows as its identity column.
        table.SetValue(2, "Name")
        m_Main.tlScheme.FocusedNode = table.Nodes(0)
        Assert.Equal({"Customers", "Name", "Name", "nvarchar", "50"}, {m_Main.txtTableName.Text, m_Main.txtIdentityColumn.Text, m_Main.txtColumnName.Text, m_Main.txtDataType.Text, m_Main.txtDataLength.Text})
        Assert.True(m_Main.chkNullable.Checked)
        ' Choosing the type at index 17 fills the length list with the five values below.
        m_Main.txtDataType.SelectedIndex = 17
        Assert.Equal({"", "1", "255", "2000", "4000"}, m_Main.txtDataLength.Properties.Items.Cast(Of Object))
    End Sub
End Class
