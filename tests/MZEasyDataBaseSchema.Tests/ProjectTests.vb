Imports DevExpress.XtraEditors
Imports MZEasyDataBaseSchema
Imports Project

''' <summary>Project jobs: new, open, save, save as, close, details, folder, title bar.</summary>
Public Class ProjectTests
    Private ReadOnly m_Folder As String = Path.Combine(Path.GetTempPath(), "mzdb" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' Each test gets a fresh main form because xUnit constructs this class once per test.
    ''' </summary>
    Private ReadOnly m_Main As frmMain = NewMainForm()

    ''' <summary>An open project "Shop" with a table "Customers" of one column, saved.</summary>
    Private Function OpenShop() As clsProject
        ' The arguments are folder, title, database name and description, as the saved header
        ' checked in the details test shows: "Shop", "ShopDb", "Sample".
        SchemeTreeHelper.Project = New clsProject(m_Folder, "Shop", "ShopDb", "Sample", "")
        SchemeTreeHelper.AddSchemeNode("Customers", "People who buy", "")
        ' Focusing the table node makes AddChildNode put the column under Customers; the open test
        ' finds "Id" at Nodes(0).Nodes(0).
        m_Main.tlScheme.FocusedNode = m_Main.tlScheme.Nodes(0)
        SchemeTreeHelper.AddChildNode(True, "", "Id", "int", "", False, "Key", "")
        Tick(m_Main)
        ' Saving here gives every test an existing file and a title without the unsaved mark.
        SchemeTreeHelper.Project.SaveProject()
        Return SchemeTreeHelper.Project
    End Function

    <Fact>
    Public Sub NewProjectMakesTheFolderAndTheFileAndShowsTheTitle()
        OpenShop()
        OnDialogs(Sub(f)
                      Find(Of TextEdit)(f, "txtPath").Text = m_Folder
                      Find(Of TextEdit)(f, "txtTitle").Text = "Store"
                      Find(Of TextEdit)(f, "txtDataBaseName").Text = "StoreDb"
                      Find(Of SimpleButton)(f, "btnSave").PerformClick()
                  End Sub)
        m_Main.bbiNewProject.PerformClick()
        ' The path is the typed folder, then the title as a subfolder, then the title plus
        ' ".mzdb". For "Store" that is m_Folder\Store\Store.mzdb.
        Dim file As String = Path.Combine(m_Folder, "Store", "Store.mzdb")
        Assert.Equal(file, SchemeTreeHelper.Project.SaveTo)
        Assert.Equal(ProjectFileText.ProjectPathPrefix & file, m_Main.bbiProjectPath.Caption)
        ' The tree is emptied even though Shop had Customers open before.
        Assert.Equal(0, m_Main.tlScheme.Nodes.Count)
        Tick(m_Main)
        Assert.Equal("MEDBS Store", m_Main.Text)
        m_Main.bbiSaveProject.PerformClick()
        ' The new file holds nothing left over from Shop.
        Assert.DoesNotContain("Customers", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub NewProjectWithoutADatabaseNameGivesTheWarningAndNoProject()
        Dim warned As Boolean
        ' The first handler serves the new-project dialog. With the database name left blank,
        ' btnSave raises the warning, which the second handler closes; the dialog stays open, so
        ' btnCancel then closes it.
        OnDialogs(Sub(f)
                      Find(Of TextEdit)(f, "txtPath").Text = m_Folder
                      Find(Of TextEdit)(f, "txtTitle").Text = "Shop"
                      Find(Of SimpleButton)(f, "btnSave").PerformClick()
                      Find(Of SimpleButton)(f, "btnCancel").PerformClick()
                  End Sub,
                  Sub(f)
                      warned = True
                      f.DialogResult = DialogResult.OK
                  End Sub)
        m_Main.bbiNewProject.PerformClick()
        Assert.True(warned)
        ' An empty SaveTo means no project is open, and no project folder was made.
        Assert.Equal("", SchemeTreeHelper.Project.SaveTo)
        Assert.False(Directory.Exists(Path.Combine(m_Folder, "Shop")))
    End Sub

    <Fact>
    Public Sub OpenShowsTheSavedTablesAndColumnsAndThePathInTheStatusBar()
        Dim file As String = OpenShop().SaveTo
        NewMainForm()
        OnDialogs(ChooseFile(file))
        m_Main.bbiOpen.PerformClick()
        Assert.Equal(file, SchemeTreeHelper.Project.SaveTo)
        ' In the tree, a table's name is in column 0 and a column's name in column 3.
        Assert.Equal("Customers", m_Main.tlScheme.Nodes(0).GetValue(0))
        Assert.Equal("Id", m_Main.tlScheme.Nodes(0).Nodes(0).GetValue(3))
        Assert.Equal(ProjectFileText.ProjectPathPrefix & file, m_Main.bbiProjectPath.Caption)
    End Sub

    <Fact>
    Public Sub OpenWithUnsavedChangesAsksAndCancelKeepsTheProject()
        Dim shop As clsProject = OpenShop()
        SchemeTreeHelper.AddSchemeNode("Orders", "", "")
        Tick(m_Main)
        OnDialogs(Answer(DialogResult.Cancel))
        m_Main.bbiOpen.PerformClick()
        ' Assert.Same checks that the very same project object is still open, not one loaded again
        ' from the file.
        Assert.Same(shop, SchemeTreeHelper.Project)
        Assert.Equal("MEDBS Shop *", m_Main.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTreeAndKeepsADatedCopyOfThePreviousFile()
        Dim file As String = OpenShop().SaveTo
        SchemeTreeHelper.AddSchemeNode("Orders", "What they buy", "")
        Tick(m_Main)
        Assert.Equal("MEDBS Shop *", m_Main.Text)
        m_Main.bbiSaveProject.PerformClick()
        Tick(m_Main)
        Assert.Equal("MEDBS Shop", m_Main.Text)
        Assert.Contains("<table>|Orders|What they buy|", IO.File.ReadAllText(file))
        ' Two files follow from the earlier save: the updated project file and the copy of the
        ' file as it was before this save.
        Assert.Equal(2, Directory.GetFiles(Path.GetDirectoryName(file), "*.mzdb").Length)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheProjectToTheFileTheUserNames()
        OpenShop()
        Dim copy As String = Path.Combine(m_Folder, "Copy.mzdb")
        OnDialogs(ChooseFile(copy))
        m_Main.bbiSaveAsPup.PerformClick()
        Assert.Equal(copy, SchemeTreeHelper.Project.SaveTo)
        Assert.Equal(ProjectFileText.ProjectPathPrefix & copy, m_Main.bbiProjectPath.Caption)
        Assert.Contains("<table>|Customers|People who buy|", File.ReadAllText(copy))
    End Sub

    <Fact>
    Public Sub CloseAsksAndClearsTheTreeOrKeepsTheProjectOnCancel()
        Dim shop As clsProject = OpenShop()
        SchemeTreeHelper.AddSchemeNode("Orders", "", "")
        Tick(m_Main)
        ' Yes then Cancel keeps the project. The next pair, Yes then No, closes it without saving,
        ' which clears SaveTo, empties the tree and leaves the title as "MEDBS" alone.
        OnDialogs(Answer(DialogResult.Yes), Answer(DialogResult.Cancel))
        m_Main.bbiClose.PerformClick()
        Assert.Same(shop, SchemeTreeHelper.Project)
        OnDialogs(Answer(DialogResult.Yes), Answer(DialogResult.No))
        m_Main.bbiClose.PerformClick()
        Assert.Equal("", SchemeTreeHelper.Project.SaveTo)
        Assert.Equal(0, m_Main.tlScheme.Nodes.Count)
        Tick(m_Main)
        Assert.Equal("MEDBS", m_Main.Text)
    End Sub

    <Fact>
    Public Sub ProjectDetailsChangeTheProjectAndTheTitleShowsTheUnsavedMark()
        OpenShop()
        OnDialogs(Sub(f)
                      ' The dialog opens filled with the current project; Shop's database name is
                      ' "ShopDb".
                      Assert.Equal("ShopDb", Find(Of TextEdit)(f, "txtDataBaseName").Text)
                      Find(Of TextEdit)(f, "txtTitle").Text = "Store"
                      Find(Of TextEdit)(f, "txtDescription").Text = "Our store"
                      Find(Of SimpleButton)(f, "btnOK").PerformClick()
                  End Sub)
        m_Main.bbiInfo.PerformClick()
        Tick(m_Main)
        Assert.Equal("MEDBS Store *", m_Main.Text)
        SchemeTreeHelper.Project.SaveProject()
        ' The saved header starts with three "Key = Value" lines in this order, separated by CRLF.
        Assert.StartsWith("ProjectTitle = Store" & vbCrLf & "DataBaseName = ShopDb" & vbCrLf & "Description = Our store", File.ReadAllText(SchemeTreeHelper.Project.SaveTo))
    End Sub

    <Fact>
    Public Sub ProjectFolderWithNoProjectGivesTheNoProjectMessage()
        Dim told As Boolean
        ' With no project open, the click shows only a message box, which this handler closes with
        ' OK.
        OnDialogs(Sub(f)
                      told = True
                      f.DialogResult = DialogResult.OK
                  End Sub)
        m_Main.bbiProjectPath.PerformClick()
        Assert.True(told)
    End Sub

    <Fact>
    Public Sub StatusBarCountsTablesAndColumnsAndRibbonFollowsTheOpenProject()
        Tick(m_Main)
        ' The tables ribbon group stays disabled until a project is open.
        Assert.False(m_Main.rpgTables.Enabled)
        OpenShop()
        SchemeTreeHelper.AddChildNode(False, "", "Name", "nvarchar", "50", True, "", "")
        Tick(m_Main)
        Assert.True(m_Main.rpgTables.Enabled)
        Assert.EndsWith(": 1", m_Main.bbiDetails.Caption)
        ' One table (Customers) and two columns ("Id" from OpenShop plus "Name" added here) make
        ' the captions end ": 1" and ": 2".
        Assert.EndsWith(": 2", m_Main.bbiColumnDetails.Caption)
    End Sub
End Class
