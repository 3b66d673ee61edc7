Imports Project

''' <summary>Report jobs: preview and PDF of all tables and of the focused table.</summary>
Public Class ReportTests
    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, named with a fresh GUID in "N"
    ''' form (32 hex digits, no dashes), so the saved project and PDF files of one test never share
    ''' a path with another's.
    ''' </summary>
    Private ReadOnly m_Folder As String = Path.Combine(Path.GetTempPath(), "rpt" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' The six column names in project order: the first three are Customers' and the last three
    ''' Orders', which is why tests take Take(3) for Customers and Skip(3) for Orders.
    ''' </summary>
    Private ReadOnly m_Names As String() = {"CustomerId", "FullName", "Phone", "OrderId", "CustomerRef", "Total"}

    Public Sub New()
        ' The handlers read the layouts under Application.StartupPath, which in-process is the test
        ' runner's folder, so the program's layouts are put there as they lie beside the program.
        For Each repx In {"Reports/All.repx", "Reports/Selected.repx", "Resources/MainReport.repx"}
            ' The relative path is kept, so Reports/All.repx lands in a Reports folder under the
            ' startup folder; File.Copy with overwrite True lets every new test instance copy over
            ' the files left by the last.
            Dim target As String = Path.Combine(Application.StartupPath, repx)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(Path.Combine(ProgramFolder, repx), target, True)
        Next
    End Sub

    ''' <summary>A project of two tables of three columns, saved and opened by the program.</summary>
    Private Function OpenShop() As MZEasyDataBaseSchema.frmMain
        Dim main = NewMainForm()
        ' The project is built in memory under m_Folder with title Shop and database ShopDb; the
        ' expected report rows show that the AddColumn arguments are position, key flag, a value
        ' the reports don't show, name, type, length, nullable, description and related column.
        Dim shop As New MZEasyDataBaseSchema.clsProject(m_Folder, "Shop", "ShopDb", "", "")
        shop.AddTable("Customers", "People who buy", "CustomerId")
        shop.Tables(0).AddColumn(0, True, "1", "CustomerId", "int", "4", False, "Customer number", "")
        shop.Tables(0).AddColumn(1, False, "", "FullName", "nvarchar", "50", False, "Customer name", "")
        shop.Tables(0).AddColumn(2, False, "", "Phone", "nvarchar", "20", True, "Phone number", "")
        shop.AddTable("Orders", "What was bought", "OrderId")
        shop.Tables(1).AddColumn(0, True, "1", "OrderId", "int", "4", False, "Order number", "")
        ' CustomerRef is the only column with a related column; the all-tables preview checks its
        ' row field by field, ending in Customers.CustomerId.
        shop.Tables(1).AddColumn(1, False, "", "CustomerRef", "int", "4", False, "Who ordered", "Customers.CustomerId")
        shop.Tables(1).AddColumn(2, False, "", "Total", "money", "8", True, "Order sum", "")
        ' The project is saved and read back from shop.SaveTo into a new clsProject, so the
        ' reports are made from what the file holds, not from this in-memory object.
        shop.SaveProject()
        SchemeTreeHelper.Project = New MZEasyDataBaseSchema.clsProject(shop.SaveTo)
        Return main
    End Function

    ''' <summary>The preview window of this heading: its text lines, the column headers, then one line per row.</summary>
    Private Function Preview(heading As String) As List(Of String)
        ' Last picks the most recently opened form with this caption, and Using closes and
        ' disposes it once read, so the next test finds only its own preview.
        Using f As Form = Application.OpenForms.Cast(Of Form).Last(Function(o) o.Text = heading)
            ' Label texts come first in the list, so headings such as "Project: Shop" sit apart
            ' from the grid lines that follow.
            Dim lines = f.Controls.OfType(Of Label).Select(Function(l) l.Text).ToList()
            Dim grid As DataGridView = f.Controls.OfType(Of DataGridView).Single()
            ' Header and rows are joined with "|", and labels hold none, so tests count and pick
            ' the grid lines by that one character.
            lines.Add(String.Join("|", grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)))
            For Each row As DataGridViewRow In grid.Rows
                lines.Add(String.Join("|", row.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
            Next
            Return lines
        End Using
    End Function

    ''' <summary>Types this path into the Save As dialog and presses Save.</summary>
    Private Function SaveAs(fileName As String) As Action(Of Form)
        Return Sub(f)
                   ' The exact-type test passes over ComboBox subclasses, and the DropDown style
                   ' picks the editable file-name box rather than a drop-down-list combo.
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>The text of a PDF file, by pdftotext.</summary>
    Private Function PdfText(fileName As String) As String
        ' -layout keeps the report's columns lined up, which the regexes in
        ' AllTablesPdfHoldsTheProjectTitleAndEveryColumn depend on; "-" sends the text to standard
        ' output, whose redirection requires UseShellExecute False.
        Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & fileName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' ReadToEnd returns only once pdftotext closes its output, so the whole text is in
            ' hand before the process is disposed.
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub AllTablesPreviewShowsTheProjectTitleAndEveryColumn()
        Dim main = OpenShop()
        main.bbiReportAll.PerformClick()
        Dim lines = Preview("ShopTables")
        Assert.Contains(lines, Function(l) l.Contains("Project: Shop"))
        ' Seven grid lines: one header plus six rows, one per column of both tables.
        Assert.Equal(7, lines.Where(Function(l) l.Contains("|")).Count())
        Assert.All(m_Names, Sub(name) Assert.Contains(lines, Function(l) l.Contains("|" & name & "|")))
        Assert.Equal("Id|Table|Table Description|Name|Primary Key|Data Type|Length|Nullable|Description|Related Column", lines.First(Function(l) l.Contains("|")))
        ' Id is the column's position within its table, so CustomerRef, second in Orders, reads 1.
        Assert.Contains("1|Orders|What was bought|CustomerRef|False|int|4|False|Who ordered|Customers.CustomerId", lines)
    End Sub

    <Fact>
    Public Sub SelectedTablePreviewShowsTheFocusedTableAndItsColumns()
        Dim main = OpenShop()
        ' Node 0 is Customers, the first table added; its preview window is captioned with the
        ' table name.
        main.tlScheme.FocusedNode = main.tlScheme.Nodes(0)
        main.bbiReportSelected.PerformClick()
        Dim lines = Preview("Customers")
        Assert.Contains(lines, Function(l) l.Contains("Table: Customers") AndAlso l.Contains("Description: People who buy"))
        Assert.Equal("Id|Name|Primary Key|Data Type|Length|Nullable|Description|Related Column", lines.First(Function(l) l.Contains("|")))
        ' Skip(1) drops the header, and field 1 of each row is Name, giving CustomerId, FullName,
        ' Phone in that order and nothing from Orders.
        Assert.Equal(m_Names.Take(3), lines.Where(Function(l) l.Contains("|")).Skip(1).Select(Function(l) l.Split("|"c)(1)))
    End Sub

    <Fact>
    Public Sub AllTablesPdfHoldsTheProjectTitleAndEveryColumn()
        Dim main = OpenShop()
        ' The path has no extension, and the file read back is all.pdf; the second handler answers
        ' No to the dialog that comes after the save.
        OnDialogs(SaveAs(Path.Combine(m_Folder, "all")), Answer(DialogResult.No))
        main.BarButtonItem2.PerformClick()
        Dim text As String = PdfText(Path.Combine(m_Folder, "all.pdf"))
        Assert.Contains("ShopTables", text)
        Assert.Contains("Project: Shop", text)
        Assert.All(m_Names, Sub(name) Assert.Contains(name, text))
        ' (?m) lets ^ match at each line start and " +" absorbs the layout padding; of the
        ' two-word headers Table Description and Related Column only the first word is matched.
        Assert.Matches("(?m)^Id +Table +Table +Name +Primary Key +Data Type +Length +Nullable +Description +Related", text)
        ' FullName's row: Id 1, table Customers, the start of its description, then not key,
        ' nvarchar, 50, not nullable.
        Assert.Matches("(?m)^1 +Customers +People who +FullName +False +nvarchar +50 +False +Customer", text)
    End Sub

    <Fact>
    Public Sub TablePdfHoldsTheFocusedTableAndOnlyItsColumns()
        Dim main = OpenShop()
        ' Node 1 is Orders, so only CustomerRef's table is printed.
        main.tlScheme.FocusedNode = main.tlScheme.Nodes(1)
        OnDialogs(SaveAs(Path.Combine(m_Folder, "orders")))
        main.BarButtonItem3.PerformClick()
        Dim text As String = PdfText(Path.Combine(m_Folder, "orders.pdf"))
        Assert.Contains("Table: Orders", text)
        Assert.Contains("Description: What was bought", text)
        Assert.All(m_Names.Skip(3), Sub(name) Assert.Contains(name, text))
        ' FullName belongs to Customers, so its absence shows the other table's columns are left
        ' out.
        Assert.DoesNotContain("FullName", text)
    End Sub
End Class
