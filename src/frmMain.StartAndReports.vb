' Main-form startup and report handlers: on load it applies the saved skin, checks the
' registration email file and license state, optionally opens a project from the command line, and
' sets up the column schemas of the shared ScannedFiles and MatchedEntries tables. The other
' ribbon handlers rescan project files, open modal tool dialogs, or build a DataTable from the
' tlScheme tree and bind it to a saved .repx layout for preview or PDF export. Each tree report
' reads table-level values from top-level nodes and column-level values from their child nodes by
' fixed column index.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.Parameters
Imports Project

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub InitApplication(sender As Object, e As EventArgs) Handles MyBase.Load
        'Get Skin Stored in Start Up'
        Dim StoredSkin As String = FileIO.FileSystem.ReadAllText(Application.StartupPath + gConstants.SkinFilePath).Trim
        ' The skin file holds either the word Default or a skin caption written by
        ' SaveSkinSelection, so a fresh install can ship the sentinel and still get
        ' gConstants.DefaultSkinName.
        If StoredSkin = "Default" Then
            dlfSkin.LookAndFeel.SkinName = gConstants.DefaultSkinName
        Else
            dlfSkin.LookAndFeel.SkinName = StoredSkin
        End If

        'Show Register Email'
        If FileIO.FileSystem.FileExists(My.Application.Info.DirectoryPath + gConstants.RegisterEmailFilePath) Then
            ' The file is stored encrypted, so it is decrypted before the compare; the dialog
            ' reappears on every start while the stored value is still the shared address.
            If SchemeTreeHelper.DecryptText(FileIO.FileSystem.ReadAllText(My.Application.Info.DirectoryPath + gConstants.RegisterEmailFilePath)) = gConstants.SharedEmailAddress Then
                frmRegisterEmail.ShowDialog()
            End If
        Else
            ' On first run the file is created holding the encrypted shared address, which makes
            ' later starts take the branch above until the registration dialog replaces it.
            FileIO.FileSystem.WriteAllText(My.Application.Info.DirectoryPath + gConstants.RegisterEmailFilePath, SchemeTreeHelper.EncryptText(gConstants.SharedEmailAddress), False)
            frmRegisterEmail.ShowDialog()
        End If

        'Show Licence Expired Message'
        If LicenseSource.LicenseManager.GetLicenceStatus().LicenseStatus() = LicenseStatus.LicenseState.DemoExpired Then
            ' The day count shown is ExpirationDays minus InTrial(); GetLicenceStatus() is called
            ' once per value rather than cached.
            frmAlert.ShowMessage("Your License Expired " + CStr(LicenseSource.LicenseManager.GetLicenceStatus().ExpirationDays - LicenseSource.LicenseManager.GetLicenceStatus().InTrial()) + " days ago.<br><br> Please Conatct <a href='https://support.example/contact'><font color='#0088cc'>@support</font></a> To Renew your License!")
        ElseIf LicenseSource.LicenseManager.GetLicenceStatus().HardwareID <> Hardware.HardwareIdGenerator.GetWmiUUID(True, False, False, True, False, False) Then
            frmAlert.ShowMessage("There is an Issue with Your License. Please Contact <a href='https://support.example/contact'><font color='#0088cc'>@support</font></a> To Complete your License Verification")
        End If

        'Initialize Project'
        If Environment.GetCommandLineArgs.Length > 1 Then
            ' Argument 0 is the executable path, so index 1 is the first user argument, taken as
            ' the project file to open, for example when a project file is launched from the
            ' shell.
            SchemeTreeHelper.Project = New clsProject(Environment.GetCommandLineArgs(1))
            bbiProjectPath.Caption = ProjectFileText.ProjectPathPrefix + SchemeTreeHelper.Project.SaveTo
        End If

        ' Columns are cleared first because adding a column whose name already exists throws,
        ' which would happen if this schema setup ran twice on the same shared table.
        SchemeTreeHelper.ScannedFiles.Columns.Clear()
        SchemeTreeHelper.ScannedFiles.Columns.Add("ID", Type.GetType("System.Int32"))
        SchemeTreeHelper.ScannedFiles.Columns.Add("G_NAME", Type.GetType("System.String"))

        'Tables Column Schema'
        SchemeTreeHelper.MatchedEntries.Columns.Clear()
        ' MatchedEntries extends the ScannedFiles schema with Name and TableName; code filling
        ' these tables depends on these names and types.
        SchemeTreeHelper.MatchedEntries.Columns.Add("ID", Type.GetType("System.Int32"))
        SchemeTreeHelper.MatchedEntries.Columns.Add("G_NAME", Type.GetType("System.String"))
        SchemeTreeHelper.MatchedEntries.Columns.Add("Name", Type.GetType("System.String"))
        SchemeTreeHelper.MatchedEntries.Columns.Add("TableName", Type.GetType("System.String"))
    End Sub
    Private Sub SaveSkinSelection(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiSkins.GalleryItemClick
        ' The caption written here is what InitApplication reads back and assigns as the skin name
        ' on the next start.
        FileIO.FileSystem.WriteAllText(Application.StartupPath + gConstants.SkinFilePath, e.Item.Caption, False)
    End Sub
    Private Sub OnReloadObjectsClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiReloadObjects.ItemClick
        ' An empty SolutionPath means no solution is set, so the rescan is skipped.
        If SchemeTreeHelper.Project.SolutionPath <> "" Then
            SchemeTreeHelper.ScanProjectFiles()
        End If
    End Sub
    Private Sub OpenModuleClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiHelpModule.ItemClick
        Dim frmHelp As New frmModule
        frmHelp.ShowDialog()
    End Sub
    Private Sub OpenDataBaseSchemaClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiScheme.ItemClick
        Dim frm As New frmDataBaseScheme
        frm.ShowDialog()
    End Sub
    Private Sub OpenCreateSqlScriptClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCreateSql.ItemClick
        Dim frm As New frmCreateSQLScript
        frm.ShowDialog()
    End Sub
    Private Sub OpenDropSqlClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiDrop.ItemClick
        Dim frm As New frmDropSQL
        frm.ShowDialog()
    End Sub
    Private Sub OpenDropAndCreateClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiDropAndCreate.ItemClick
        Dim frm As New frmDropAndCreate
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Flattens every table node and its child column nodes into one DataTable and previews it
    ''' through the All.repx layout; the table is rebuilt on each click.
    ''' </summary>
    Private Sub bbiReportAll_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiReportAll.ItemClick
        Dim rpt As XtraReport
        Dim dt As New DataTable
        dt.Columns.Add("Table", Type.GetType("System.String"))
        dt.Columns.Add("Column", Type.GetType("System.String"))
        dt.Columns.Add("Type", Type.GetType("System.String"))
        dt.Columns.Add("Lenght", Type.GetType("System.String"))
        dt.Columns.Add("Allow", Type.GetType("System.Boolean"))
        dt.Columns.Add("Calculate", Type.GetType("System.String"))
        dt.Columns.Add("Extra", Type.GetType("System.String"))
        dt.Columns.Add("LF", Type.GetType("System.Boolean"))
        dt.Columns.Add("Default", Type.GetType("System.String"))
        dt.Columns.Add("Comments", Type.GetType("System.String"))

        beiProgressAction.EditValue = 0
        beiProgressAction.Caption = "Report All!"

        rpt = New XtraReport
        rpt.LoadLayout(Application.StartupPath + gPath.ReportPath + "All.repx")
        beiProgressAction.Visibility = DevExpress.XtraBars.BarItemVisibility.Always


        For i As Integer = 0 To tlScheme.Nodes.Count - 1
            ' VB's / gives a floating result, so with 5 tables i=2 shows 2/4*100=50; Math.Max
            ' keeps a single-table tree from dividing by zero, and an empty tree skips the loop.
            beiProgressAction.EditValue = (i / Math.Max(tlScheme.Nodes.Count - 1, 1)) * 100
            ' Lets the progress bar repaint while the loop runs on the UI thread.
            Application.DoEvents()
            ' Each table node is focused in turn, so after the loop the last table stays focused.
            tlScheme.FocusedNode = tlScheme.Nodes(i)
            ' Stops the report from prompting for parameters, since the first parameter is set in
            ' code below.
            rpt.RequestParameters = False
            For j = 0 To tlScheme.FocusedNode.Nodes.Count - 1
                Dim mNode As TreeListNode = tlScheme.FocusedNode.Nodes(j)
                ' Rows.Add fills columns by position, so the value order here must follow the
                ' order the columns were added above; child columns 0,3,1,4,5,6,7,8 and parent
                ' columns 0 and 7 are read.
                dt.Rows.Add(mNode.GetValue(0), tlScheme.Nodes(i).GetValue(0), tlScheme.Nodes(i).GetValue(7), mNode.GetValue(3), mNode.GetValue(1), mNode.GetValue(4), mNode.GetValue(5), mNode.GetValue(6), mNode.GetValue(7), mNode.GetValue(8))
            Next
        Next
        ' The All.repx layout must define at least one parameter; the first one receives the
        ' project title.
        rpt.Parameters(0).Value = SchemeTreeHelper.Project.ProjectTitle
        rpt.DataSource = dt

        Dim prt As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)

        ' The report name sets the default document name offered when saving from the preview.
        rpt.Name = SchemeTreeHelper.Project.ProjectTitle + "Tables"
        prt.AutoShowParametersPanel = False
        prt.ShowPreview()

        beiProgressAction.Visibility = DevExpress.XtraBars.BarItemVisibility.Never


    End Sub
    ''' <summary>
    ''' Previews the columns of the focused table only, so tlScheme.FocusedNode must not be Nothing
    ''' when this runs.
    ''' </summary>
    Private Sub PreviewNodeReportClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiReportSelected.ItemClick
        Dim rpt As XtraReport
        rpt = New XtraReport
        rpt.LoadLayout(Application.StartupPath + gPath.ReportPath + "Selected.repx")
        ' The layout's first two parameters carry the focused node's column 0 and column 7 values,
        ' which the row data below does not repeat.
        rpt.Parameters.Item(0).Value = tlScheme.FocusedNode.GetValue(0)
        rpt.Parameters.Item(1).Value = tlScheme.FocusedNode.GetValue(7)
        rpt.RequestParameters = False

        Dim dt As New DataTable

        dt.Columns.Add("Column", Type.GetType("System.String"))
        dt.Columns.Add("Lenght", Type.GetType("System.String"))
        dt.Columns.Add("Allow", Type.GetType("System.Boolean"))
        dt.Columns.Add("Calculate", Type.GetType("System.String"))
        dt.Columns.Add("Extra", Type.GetType("System.String"))
        dt.Columns.Add("LF", Type.GetType("System.Boolean"))
        dt.Columns.Add("Default", Type.GetType("System.String"))
        dt.Columns.Add("Comments", Type.GetType("System.String"))

        For j = 0 To tlScheme.FocusedNode.Nodes.Count - 1
            Dim Node As TreeListNode = tlScheme.FocusedNode.Nodes(j)
            ' Same positional rule as the full report: the eight values map in order to the eight
            ' columns just added.
            dt.Rows.Add(Node.GetValue(0), Node.GetValue(3), Node.GetValue(1), Node.GetValue(4), Node.GetValue(5), Node.GetValue(6), Node.GetValue(7), Node.GetValue(8))
        Next

        rpt.DataSource = dt

        Dim prt As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)

        rpt.Name = tlScheme.FocusedNode.GetValue(0)
        prt.AutoShowParametersPanel = False
        prt.ShowPreview()
    End Sub
    ''' <summary>
    ''' Builds the same flattened table as the full report but writes it straight to a PDF file the
    ''' user picks instead of previewing it.
    ''' </summary>
    Private Sub ExportSchemaToPdfClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim mSave As New SaveFileDialog
        Dim rpt As XtraReport
        Dim dt As New DataTable
        dt.Columns.Add("Table", Type.GetType("System.String"))
        dt.Columns.Add("Column", Type.GetType("System.String"))
        dt.Columns.Add("Type", Type.GetType("System.String"))
        dt.Columns.Add("Lenght", Type.GetType("System.String"))
        dt.Columns.Add("Allow", Type.GetType("System.Boolean"))
        dt.Columns.Add("Calculate", Type.GetType("System.String"))
        dt.Columns.Add("Extra", Type.GetType("System.String"))
        dt.Columns.Add("LF", Type.GetType("System.Boolean"))
        dt.Columns.Add("Default", Type.GetType("System.String"))
        dt.Columns.Add("Comments", Type.GetType("System.String"))

        beiProgressAction.EditValue = 0
        beiProgressAction.Caption = "Report All!"

        rpt = New XtraReport
        rpt.LoadLayout(Application.StartupPath + gPath.ReportPath + "All.repx")
        ' The progress bar is shown before the save dialog, so it also appears briefly when the
        ' user cancels; it is hidden again after the With block in either case.
        beiProgressAction.Visibility = DevExpress.XtraBars.BarItemVisibility.Always


        With mSave
            .Filter = "Adobe PDF Files|*.pdf"
            .FileName = SchemeTreeHelper.Project.ProjectTitle + "Tables"
            ' Rows are only gathered after the user confirms a path, so cancelling costs no tree
            ' walk.
            If .ShowDialog = DialogResult.OK Then

                For i As Integer = 0 To tlScheme.Nodes.Count - 1
                    beiProgressAction.EditValue = (i / Math.Max(tlScheme.Nodes.Count - 1, 1)) * 100
                    Application.DoEvents()
                    tlScheme.FocusedNode = tlScheme.Nodes(i)
                    rpt.RequestParameters = False
                    For j = 0 To tlScheme.FocusedNode.Nodes.Count - 1
                        Dim mNode As TreeListNode = tlScheme.FocusedNode.Nodes(j)
                        dt.Rows.Add(mNode.GetValue(0), tlScheme.Nodes(i).GetValue(0), tlScheme.Nodes(i).GetValue(7), mNode.GetValue(3), mNode.GetValue(1), mNode.GetValue(4), mNode.GetValue(5), mNode.GetValue(6), mNode.GetValue(7), mNode.GetValue(8))
                    Next
                Next

                rpt.Parameters(0).Value = SchemeTreeHelper.Project.ProjectTitle
                rpt.DataSource = dt

                Dim prt As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)

                rpt.Name = SchemeTreeHelper.Project.ProjectTitle + "Tables"
                prt.AutoShowParametersPanel = False
                ' The file is written from the report without opening a preview; the print tool
                ' created above is not used for the export.
                rpt.ExportToPdf(.FileName)
                If DevExpress.XtraEditors.XtraMessageBox.Show("Document Saved Successfully" & vbNewLine & "Do you wish to open the file?", "Open File", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' Process.Start on a file path opens it with the application registered for
                    ' .pdf.
                    System.Diagnostics.Process.Start(.FileName)
                End If
            End If
        End With
        beiProgressAction.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub
End Class
