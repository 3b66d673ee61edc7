Imports DevExpress.XtraEditors
Imports Project

''' <summary>The VB.NET code window: tables and columns, routines, control checks, object picker, code list.</summary>
Public Class VBNetTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test writes its project to its own file
    ''' in the temp folder, and the code-list test saves beside it with a .vb extension.
    ''' </summary>
    Private ReadOnly m_File As String = Path.Combine(Path.GetTempPath(), "vb" & Guid.NewGuid.ToString("N") & ".mzdb")

    ''' <summary>
    ''' Opens a project with Products (int, nvarchar, decimal) and Orders (Integer, String, Double),
    ''' opens the window from the ribbon and hands it to the action, then closes it.
    ''' </summary>
    Private Sub InWindow(action As Action(Of frmVBNet))
        ' This must come before OnDialogs: NewMainForm disposes every waiting dialog watcher, so a
        ' watcher registered first would be thrown away before the window opens.
        Dim main = NewMainForm()
        ' Products is typed with SQL Server names and Orders with VB names. The eighth column
        ' field is True only for Price and Rate, and Rate's check is the one that lets empty text
        ' pass. Title's length of 30 reappears in its check.
        File.WriteAllText(m_File, String.Join(vbCrLf, "ProjectTitle = Shop", "DataBaseName = ShopDb", "Description = d", "SolutionPath = ",
            "<table>|Products|Goods|ID|", "<column>|0|True||ID|int|4|False|Product id|", "<column>|1|False||Name|nvarchar|50|False|Product name|", "<column>|2|False||Price|decimal|18|True|Unit price|",
            "<table>|Orders|Orders|Qty|", "<column>|0|False||Qty|Integer|4|False|Quantity|", "<column>|1|False||Title|String|30|False|Order title|", "<column>|2|False||Rate|Double|8|True|Rate|"))
        ' This replaces the empty project that NewMainForm set with one loaded from the file just
        ' written.
        SchemeTreeHelper.Project = New clsProject(m_File)
        ' The watcher is armed before the click because PerformClick shows the window modally and
        ' does not return until it closes. The action runs from a timer tick inside that modal
        ' loop. Closing the window afterwards ends the loop, so InWindow returns only once the
        ' action has finished.
        OnDialogs(Sub(f)
                      action(CType(f, frmVBNet))
                      f.Close()
                  End Sub)
        main.bbiCodesVB.PerformClick()
    End Sub

    ''' <summary>
    ''' Tables come back in file order, and choosing one refills the column tree from that table.
    ''' </summary>
    <Fact>
    Public Sub ListsTheTablesAndTheSelectedTablesColumnsAndTicksThemAll()
        Dim tables As New List(Of Object), columns As New List(Of Object), ticked As New List(Of Boolean)
        InWindow(Sub(w)
                     tables.AddRange(w.lstTables.Items.Cast(Of Object))
                     w.lstTables.SelectedItem = "Orders"
                     w.btnSelectAll.PerformClick()
                     ' Column 0 of a column node holds the column name, and column 5 holds its
                     ' tick.
                     columns.AddRange(w.tlColumns.Nodes.Select(Function(n) n.GetValue(0)))
                     ticked.AddRange(w.tlColumns.Nodes.Select(Function(n) CBool(n.GetValue(5))))
                 End Sub)
        Assert.Equal({"Products", "Orders"}, tables)
        Assert.Equal({"Qty", "Title", "Rate"}, columns)
        Assert.Equal({True, True, True}, ticked)
    End Sub

    ''' <summary>
    ''' Five routine choices, each made with the check off and then on, give ten texts. One more
    ''' with changed types gives 11. Index i and i + 5 therefore hold the same routine.
    ''' </summary>
    <Fact>
    Public Sub EachRoutineWithAndWithoutTheCheckNamesTheTableAndTheTickedColumns()
        Dim code As New List(Of String)
        InWindow(Sub(w)
                     w.lstTables.SelectedItem = "Products"
                     ' Name and Price are ticked but ID (node 0) is not, so with the check on ID
                     ' drops out of the parameters.
                     w.tlColumns.Nodes(1).SetValue(5, True)
                     w.tlColumns.Nodes(2).SetValue(5, True)
                     w.RadioGroup1.SelectedIndex = 0
                     For Each check As Boolean In {False, True}
                         w.CheckEdit1.Checked = check
                         For choice As Integer = 0 To 4
                             w.RadioGroup2.SelectedIndex = choice
                             w.btnMakeCode.PerformClick()
                             code.Add(w.fctbTransactions.Text)
                         Next
                     Next
                     w.CheckEdit1.Checked = False
                     w.RadioGroup2.SelectedIndex = 0
                     For Each n As Integer In {0, 1, 2}
                         ' Column 1 holds the type. Setting float, real and smallmoney yields
                         ' Double, Single and Decimal parameters, as code(10) expects.
                         w.tlColumns.Nodes(n).SetValue(1, {"float", "real", "smallmoney"}(n))
                     Next
                     w.btnMakeCode.PerformClick()
                     code.Add(w.fctbTransactions.Text)
                 End Sub)
        Assert.Equal(11, code.Count)
        For i As Integer = 0 To 9 Step 5
            Assert.Contains("INSERT INTO [Products]", code(i))
            Assert.Contains("Dim columns As String = ""Name, Price""", code(i))
            Assert.Contains("[Name] = @Name", code(i + 1))
            Assert.Contains("[Price] = @Price", code(i + 1))
            Assert.Contains("Update Products Set", code(i + 1))
            Assert.Contains("DELETE FROM [Products] WHERE [ID] = @ID", code(i + 2))
            Assert.Contains("SELECT COUNT(*) FROM [Products] WHERE [Name] = @value", code(i + 3))
            Assert.Contains("FROM [Products] GROUP BY [Name]", code(i + 4))
        Next
        ' Without the check every column is a parameter; with it only the ticked ones.
        Assert.Contains("AddProducts(ID As Int32, Name As String, Price As Decimal)", code(0))
        ' Text 5 is the first routine with the check on, so only the two ticked columns appear.
        Assert.Contains("AddProducts(Name As String, Price As Decimal)", code(5))
        Assert.Contains("AddProducts(ID As Double, Name As Single, Price As Decimal)", code(10))
    End Sub

    <Fact>
    Public Sub ControlChecksFollowEachColumnsTypeNullabilityAndLength()
        Dim code As String = Nothing
        InWindow(Sub(w)
                     w.lstTables.SelectedItem = "Orders"
                     ' Column 9 holds the form-qualified control, and each check module is named
                     ' after the part after the dot.
                     w.tlColumns.Nodes(0).SetValue(9, "frmOrder.txtQty")
                     w.tlColumns.Nodes(1).SetValue(9, "frmOrder.txtTitle")
                     w.tlColumns.Nodes(2).SetValue(9, "frmOrder.txtRate")
                     w.btnControl.PerformClick()
                     code = w.fctbTransactions.Text
                 End Sub)
        Assert.Contains("Module Check_txtQty", code)
        Assert.Contains("If Integer.TryParse(frmOrder.txtQty.Text.Trim(), number) Then Return True", code)
        ' String columns are checked for non-empty text and for the column's length. Title's
        ' length of 30 shows up here.
        Assert.Contains("frmOrder.txtTitle.Text.Trim() <> """" AndAlso frmOrder.txtTitle.Text.Length <= 30", code)
        Assert.Contains("If text = """" OrElse Double.TryParse(text, number) Then Return True", code)
        Assert.Contains("""Rate must be a number.""", code)
    End Sub

    <Fact>
    Public Sub ThePickerShowsTheChosenFilesControlsAndReturnsNameAndMode()
        ' The rows a scan adds, in the columns InitApplication gives the tables.
        SchemeTreeHelper.ScannedFiles = New DataTable
        SchemeTreeHelper.ScannedFiles.Columns.Add("ID", GetType(Integer))
        SchemeTreeHelper.ScannedFiles.Columns.Add("G_NAME", GetType(String))
        SchemeTreeHelper.ScannedFiles.Rows.Add(0, "frmOrder.Designer.vb")
        SchemeTreeHelper.ScannedFiles.Rows.Add(1, "frmProduct.Designer.vb")
        SchemeTreeHelper.MatchedEntries = New DataTable
        SchemeTreeHelper.MatchedEntries.Columns.Add("ID", GetType(Integer))
        SchemeTreeHelper.MatchedEntries.Columns.Add("G_NAME", GetType(String))
        SchemeTreeHelper.MatchedEntries.Columns.Add("Name", GetType(String))
        SchemeTreeHelper.MatchedEntries.Columns.Add("TableName", GetType(String))
        SchemeTreeHelper.MatchedEntries.Rows.Add(0, "frmOrder.Designer.vb", "txtQty", "TextBox")
        SchemeTreeHelper.MatchedEntries.Rows.Add(1, "frmProduct.Designer.vb", "txtName", "TextBox")
        SchemeTreeHelper.MatchedEntries.Rows.Add(2, "frmProduct.Designer.vb", "txtPrice", "TextBox")
        Dim shown As New List(Of String), picked As Object = Nothing
        InWindow(Sub(w)
                     w.lstTables.SelectedItem = "Products"
                     w.tlColumns.FocusedNode = w.tlColumns.Nodes(1)
                     ' This runs inside the outer action, so the code window is already open and
                     ' counted as seen. The picker is then the only new modal form this watcher
                     ' can hand on.
                     OnDialogs(Sub(f)
                                   Dim picker = CType(f, frmSelectObject)
                                   ' Row 1 is frmProduct.Designer.vb, so the second grid lists
                                   ' only the entries whose G_NAME matches it: txtName and
                                   ' txtPrice.
                                   picker.dgv01.FocusedRowHandle = 1
                                   shown.AddRange(picker.dgv02.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
                                   ' Row 1 of the third grid is txtPrice. List entry 0 is the mode
                                   ' that comes back after the comma.
                                   picker.dgv03.FocusedRowHandle = 1
                                   picker.ListBoxControl1.SelectedIndex = 0
                                   picker.btnOK.PerformClick()
                               End Sub)
                     ' The button click blocks until the picker closes. The choice is then written
                     ' to column 9 of the focused node, Name, as "control,mode".
                     w.btnObject.RaiseButtonClick(w.tlColumns, w.btnObject.Buttons(0))
                     picked = w.tlColumns.Nodes(1).GetValue(9)
                 End Sub)
        Assert.Equal({"txtName", "txtPrice"}, shown)
        Assert.Equal("txtPrice,Set Color For Exists Rows", picked)
    End Sub

    <Fact>
    Public Sub TwoNamedEntriesComeBackWhenFocusedAndAllTogetherAndTheTextIsSaved()
        Dim saved As String = Path.ChangeExtension(m_File, ".vb")
        Dim focused As New List(Of String), all As String = Nothing, names As New List(Of Object)
        InWindow(Sub(w)
                     w.fctbTransactions.Text = "Sub One()"
                     ' Each name prompt needs its own watcher, set just before the click that
                     ' opens it.
                     OnDialogs(Sub(f) GiveName(f, "first"))
                     w.btnAddToCodeList.PerformClick()
                     w.fctbTransactions.Text = "Sub Two()"
                     OnDialogs(Sub(f) GiveName(f, "second"))
                     w.btnAddToCodeList.PerformClick()
                     names.AddRange(w.tlCodes.Nodes.Select(Function(n) n.GetValue(0)))
                     ' Focusing a code-list node loads that entry's text into the editor. Node 1
                     ' is "second", so "Sub Two()" is read first.
                     w.tlCodes.FocusedNode = w.tlCodes.Nodes(1)
                     focused.Add(w.fctbTransactions.Text)
                     w.tlCodes.FocusedNode = w.tlCodes.Nodes(0)
                     focused.Add(w.fctbTransactions.Text)
                     ' With all entries joined, each is followed by two line breaks, as the
                     ' expected text at the end shows.
                     w.SimpleButton7.PerformClick()
                     all = w.fctbTransactions.Text
                     ' The save dialog: its file name box, then its Save button.
                     OnDialogs(Sub(f)
                                   AllControls(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = saved
                                   AllControls(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                               End Sub)
                     ' This button opens the save dialog handled above, and the file must then
                     ' hold exactly the joined text.
                     w.SimpleButton5.PerformClick()
                 End Sub)
        Assert.Equal({"first", "second"}, names)
        Assert.Equal({"Sub Two()", "Sub One()"}, focused)
        Assert.Equal(String.Join(Environment.NewLine, "Sub One()", "", "Sub Two()", "", ""), all)
        Assert.Equal(all, File.ReadAllText(saved))
    End Sub

    ''' <summary>
    ''' The name prompt is filled through its answer box and confirmed with its OK button, found by
    ''' name at any depth.
    ''' </summary>
    Private Sub GiveName(input As Form, answer As String)
        Find(Of TextEdit)(input, "txtAnswer").Text = answer
        Find(Of SimpleButton)(input, "btnOK").PerformClick()
    End Sub

    ''' <summary>
    ''' The module's walker is private, so this copy lists each control followed by all of its
    ''' descendants, depth first.
    ''' </summary>
    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function
End Class
