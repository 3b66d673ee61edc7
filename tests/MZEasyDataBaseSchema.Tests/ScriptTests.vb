Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports FastColoredTextBoxNS
Imports Project

''' <summary>The script windows of the ribbon page of files: help module, table scheme, CREATE, DROP, descriptions.</summary>
Public Class ScriptTests
    ''' <summary>
    ''' A fresh folder per test instance keeps each test's project file and script.sql apart.
    ''' </summary>
    Private ReadOnly m_Folder As String = Path.Combine(Path.GetTempPath(), "mzdb" & Guid.NewGuid.ToString("N"))
    Private ReadOnly m_Main As MZEasyDataBaseSchema.frmMain

    ''' <summary>What the user saw in one window.</summary>
    Private Class Seen
        ''' <summary>
        ''' Listed holds the checklist's item values joined by commas; Orders holds the text made
        ''' with only the second table ticked.
        ''' </summary>
        Public Listed As String
        Public Orders As String
        ''' <summary>
        ''' Both holds the text after Select All, or, in a window with no make button, the text as
        ''' the window opens.
        ''' </summary>
        Public Both As String
        Public Saved As String
        ''' <summary>
        ''' None stays Nothing in windows without a make button, which the assert at the end of Use
        ''' allows for.
        ''' </summary>
        Public None As String
        ''' <summary>
        ''' Caption of the message shown when copying with an empty editor; each window has its own.
        ''' </summary>
        Public Warning As String
    End Class

    ''' <summary>Opens a project of two tables of three columns.</summary>
    Public Sub New()
        Directory.CreateDirectory(m_Folder)
        Dim file As String = Path.Combine(m_Folder, "Shop.mzdb")
        ' The project file is written directly in the program's text format: four header lines,
        ' then for each table a <table> line (name, description, key column) followed by its
        ' <column> lines. Orders marks both OrderID and CustomerID as key and gives OrderID the
        ' value 100, which the CREATE script turns into IDENTITY(100,1) and a two-column primary
        ' key; Total has length 18,2.
        IO.File.WriteAllText(file, String.Join(vbCrLf, "ProjectTitle = Shop", "DataBaseName = ShopDb", "Description = ", "SolutionPath = ",
            "<table>|Customers|People who buy|ID|", "<column>|0|True|1|ID|int||False|Customer number|", "<column>|1|False||Name|nvarchar|50|False||", "<column>|2|False||Email|nvarchar|100|True||",
            "<table>|Orders|What was bought|OrderID|", "<column>|0|True|100|OrderID|int||False|Order number|", "<column>|1|True||CustomerID|int||False||", "<column>|2|False||Total|decimal|18,2|True|Sum to pay|"))
        m_Main = NewMainForm()
        SchemeTreeHelper.Project = New MZEasyDataBaseSchema.clsProject(file)
    End Sub

    ''' <summary>
    ''' Opens the window from its ribbon item; ticks the second table and makes the text, then all
    ''' tables; saves it to a file named in the save dialog; unticks all and makes the text; empties
    ''' the editor and copies.
    ''' </summary>
    Private Function Use(item As BarItem, editorName As String, Optional make As String = Nothing, Optional save As String = "btnSaveAs") As Seen
        ' The handler below fills this object while the window is open, and Use returns it once
        ' item.PerformClick has come back.
        Dim seen As New Seen
        Dim file As String = Path.Combine(m_Folder, "script.sql")
        OnDialogs(Sub(f)
                      Dim editor = Find(Of FastColoredTextBox)(f, editorName)
                      If make IsNot Nothing Then
                          Dim list = Find(Of CheckedListBoxControl)(f, "CheckedListBoxControl1")
                          ' Items are read by index up to ItemCount; in project order they give
                          ' "Customers,Orders".
                          seen.Listed = String.Join(",", Enumerable.Range(0, list.ItemCount).Select(Function(i) list.Items(i).Value))
                          ' Only index 1, Orders, is ticked, so the first text must hold Orders
                          ' and not Customers.
                          list.Items(1).CheckState = CheckState.Checked
                          Find(Of SimpleButton)(f, make).PerformClick()
                          seen.Orders = editor.Text
                          Find(Of SimpleButton)(f, "btnSelectAll").PerformClick()
                          Find(Of SimpleButton)(f, make).PerformClick()
                      End If
                      ' Taken after Select All and making again, so it covers both tables.
                      seen.Both = editor.Text
                      ' The save dialog: the user types the file's name and presses Save.
                      OnDialogs(Sub(d)
                                    ' Same box choice as in ReportTests: the plain ComboBox with
                                    ' DropDown style is the file-name box; AcceptButton is the
                                    ' dialog's default button.
                                    d.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                    CType(d.AcceptButton, Button).PerformClick()
                                End Sub)
                      Find(Of SimpleButton)(f, save).PerformClick()
                      ' Read back so the assert after the click can compare the file with the text
                      ' shown.
                      seen.Saved = IO.File.ReadAllText(file)
                      If make IsNot Nothing Then
                          Find(Of SimpleButton)(f, "btnDeselectAll").PerformClick()
                          Find(Of SimpleButton)(f, make).PerformClick()
                          seen.None = editor.Text
                      End If
                      ' The editor is emptied so that Copy has nothing to copy; the message that
                      ' follows is answered OK and its caption kept.
                      editor.Text = ""
                      OnDialogs(Sub(m)
                                    seen.Warning = m.Text
                                    m.DialogResult = DialogResult.OK
                                End Sub)
                      Find(Of SimpleButton)(f, "btnCopy").PerformClick()
                      f.Close()
                  End Sub)
        item.PerformClick()
        ' The saved file must equal the editor text exactly, line ends included.
        Assert.Equal(seen.Both, seen.Saved)
        ' After Deselect All the made text must not name Orders; If(..., "") covers the help
        ' module, where None stays Nothing.
        Assert.DoesNotContain("Orders", If(seen.None, ""))
        Return seen
    End Function

    <Fact>
    Public Sub HelpModuleHasOneLoaderPerTable()
        ' No make button: the help module window has no table list, so only Both, Saved and
        ' Warning are filled.
        Dim seen = Use(m_Main.bbiHelpModule, "fctbModule")
        Assert.Contains("Public Module DataBaseModule", seen.Both)
        Assert.Contains("Public Function LoadCustomers() As DataTable", seen.Both)
        Assert.Contains("Return LoadTable(""Orders"")", seen.Both)
        ' The expected stubs are pinned to exact CRLF line ends and two tabs of indent.
        Assert.Contains("Private Sub Customers()" & vbCrLf & vbTab & vbTab & "'Load Table Customers" & vbCrLf & "End Sub", seen.Both)
        Assert.Contains("Private Sub Refresh_Orders()" & vbCrLf & vbTab & vbTab & "'Load Your code At Orders" & vbCrLf & "End Sub", seen.Both)
        Assert.Equal("Copy to Clipboard", seen.Warning)
    End Sub

    <Fact>
    Public Sub TableSchemeHasOneClassPerTickedTable()
        Dim seen = Use(m_Main.bbiScheme, "FastColoredTextBox1", "btnCode")
        Assert.Equal("Customers,Orders", seen.Listed)
        Assert.Contains("Public Class Orders", seen.Orders)
        Assert.Contains("Public ReadOnly Property [CustomerID]() As Object", seen.Orders)
        Assert.Contains("Return m_Row(""Total"")", seen.Orders)
        Assert.DoesNotContain("Customers", seen.Orders)
        Assert.Contains("Public Class Customers", seen.Both)
        ' Each window's own caption is pinned, including an empty one for the descriptions window.
        Assert.Equal("Warning", seen.Warning)
    End Sub

    <Fact>
    Public Sub CreateScriptWritesTheTickedTables()
        Dim seen = Use(m_Main.bbiCreateSql, "FastColoredTextBox1", "btnMakeCode")
        Assert.Equal("Customers,Orders", seen.Listed)
        ' Removing vbCr lets the vbLf expectation match either line end. OrderID's 100 gives
        ' IDENTITY(100,1); CustomerID has no such value, leaving a double space and no IDENTITY;
        ' both key columns go into Orders_PK; Total's 18,2 is written as (18,2).
        Assert.Contains("CREATE TABLE [Orders] (" & vbLf & vbTab & "[OrderID] [int] IDENTITY(100,1) NOT NULL ," & vbLf & vbTab & "[CustomerID] [int]  NOT NULL ," & vbLf & vbTab & "[Total] [decimal] (18,2) NULL ," & vbLf &
                        "CONSTRAINT [Orders_PK] PRIMARY KEY CLUSTERED" & vbLf & "(" & vbLf & "[OrderID] ASC" & vbLf & ",[CustomerID] ASC" & vbLf & ")" & vbLf & ")ON [PRIMARY]", seen.Orders.Replace(vbCr, ""))
        Assert.Contains("N'Sum to pay', N'SCHEMA', N'dbo', 'TABLE', N'Orders', N'COLUMN', N'Total'", seen.Orders)
        Assert.DoesNotContain("Customers", seen.Orders)
        ' Name, length 50 and not nullable in the file, reaches the script as (50) NOT NULL.
        Assert.Contains("[Name] [nvarchar] (50) NOT NULL ,", seen.Both)
        Assert.Equal("خطا", seen.Warning)
    End Sub

    <Fact>
    Public Sub DropScriptDropsTheTickedTables()
        ' This window saves with btnSave rather than btnSaveAs.
        Dim seen = Use(m_Main.bbiDrop, "FastColoredTextBox1", "btnMakeCode", "btnSave")
        Assert.Equal("Customers,Orders", seen.Listed)
        ' Line ends are turned into "|" so the whole script compares as one string: USE and GO, a
        ' blank line, DROP and GO, a blank line.
        Assert.Equal("USE [ShopDb]|GO||DROP TABLE [Orders]|GO||", seen.Orders.Replace(vbCr, "").Replace(vbLf, "|"))
        Assert.Contains("DROP TABLE [Customers]", seen.Both)
        Assert.Equal("Copy to Clipboard", seen.Warning)
    End Sub

    <Fact>
    Public Sub DescriptionsScriptDescribesTheTickedTables()
        Dim seen = Use(m_Main.bbiDropAndCreate, "FastColoredTextBox1", "btnMake", "btnSave")
        Assert.Equal("Customers,Orders", seen.Listed)
        ' The table's description stops at level1name, ending the line; a column's description
        ' goes on to level2, as the next assert shows for Total.
        Assert.Contains("@value = 'What was bought', @level0type = N'SCHEMA', @level0name = N'dbo', @level1type = N'TABLE', @level1name = N'Orders'" & vbLf, seen.Orders.Replace(vbCr, ""))
        Assert.Contains("@value = 'Sum to pay', @level0type = N'SCHEMA', @level0name = N'dbo', @level1type = N'TABLE', @level1name = N'Orders', @level2type = N'COLUMN', @level2name = N'Total'", seen.Orders)
        Assert.Contains("-- Insert data into Orders table", seen.Orders)
        Assert.DoesNotContain("Customers", seen.Orders)
        ' ID's description from the file, checked in the text with both tables ticked.
        Assert.Contains("@value = 'Customer number', @level0type = N'SCHEMA', @level0name = N'dbo', @level1type = N'TABLE', @level1name = N'Customers', @level2type = N'COLUMN', @level2name = N'ID'", seen.Both)
        Assert.Equal("", seen.Warning)
    End Sub
End Class
