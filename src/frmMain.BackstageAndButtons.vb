' Holds the main form's ribbon and backstage handlers and the buttons beside the scheme tree, all
' working on the shared SchemeTreeHelper.Project and the tlScheme tree. Backstage New and Open
' pass their clicks to the ribbon handlers, while Exit and Close ask about unsaved changes before
' closing the form or replacing the project. The tree buttons reorder, paste and edit nodes,
' keeping each node's first column equal to its position. A remaining handler exports the focused
' table's columns to a PDF through a report layout loaded from disk.
Imports System.Management
Imports DevExpress.XtraEditors
Imports FastColoredTextBoxNS
Imports DevExpress.XtraTreeList.Nodes
Imports System.ComponentModel
Imports Project

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Variables"

#End Region

#Region "BackStage"

    ''' <summary>
    ''' Reuses the ribbon New Project handler so both entry points behave the same; the ribbon
    ''' button is passed as the sender.
    ''' </summary>
    Private Sub OnBackstageNewClick(sender As Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles btnNew.ItemClick
        Call NewProjectClick(bbiNewProject, Nothing)

    End Sub

    ''' <summary>
    ''' Passes to the ribbon Open handler with the ribbon button as sender and no event arguments.
    ''' </summary>
    Private Sub OnBackstageOpenClick(sender As Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles btnOpen.ItemClick
        Call OpenProjectClick(bbiOpen, Nothing)

    End Sub


    Private Sub ShowAboutDialog(sender As Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles bbiAbout.ItemClick
        Dim mvrAbout As New frmAbout
        mvrAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks twice at most: first whether to exit, then, only when CheckProjectState returns False,
    ''' whether to save. When the state check returns True, mvrResult keeps its preset No and the
    ''' form closes without saving.
    ''' </summary>
    Private Sub ExitApplication(sender As Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles btnExit.ItemClick
        Dim mvrResult As DialogResult

        If XtraMessageBox.Show(" Are you sure you want to exit the application ? ", "Jordan Reyes - Easy DataBase Scheme", MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = System.Windows.Forms.DialogResult.Yes Then

            'Check actions in database. and if project opened.
            mvrResult = Windows.Forms.DialogResult.No

            If SchemeTreeHelper.Project.CheckProjectState() = True Then
            Else
                mvrResult = XtraMessageBox.Show(Global.Resources.StringTable.GetString(11716), "Easy DataBase Scheme", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            End If
            ' Yes saves and closes, No closes without saving, Cancel leaves the form open.
            Select Case mvrResult
                Case Windows.Forms.DialogResult.Yes
                    'Save project and close.
                    SchemeTreeHelper.Project.SaveProject()
                    Me.Close()

                Case Windows.Forms.DialogResult.No
                    Me.Close()

                Case Windows.Forms.DialogResult.Cancel
                    'Nothing to do.
            End Select
        End If
    End Sub

#End Region

#Region "Buttons & others"

    ''' <summary>
    ''' Follows the same confirm-then-save flow as ExitApplication, but instead of closing the form
    ''' it replaces SchemeTreeHelper.Project with a fresh clsProject and empties the tree.
    ''' </summary>
    Private Sub CloseProject(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClose.ItemClick
        Dim mvrResult As DialogResult

        If XtraMessageBox.Show(" Are you sure you want to exit the application ? ", "Jordan Reyes - Easy DataBase Scheme", MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = System.Windows.Forms.DialogResult.Yes Then

            mvrResult = Windows.Forms.DialogResult.No

            If SchemeTreeHelper.Project.CheckProjectState() = True Then
            Else
                mvrResult = XtraMessageBox.Show(Global.Resources.StringTable.GetString(11716), "Easy DataBase Scheme", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            End If
            Select Case mvrResult
                Case Windows.Forms.DialogResult.Yes
                    'Save project and start a new one.
                    SchemeTreeHelper.Project.SaveProject()
                    ' The old project is dropped here, so saving must come first or its changes
                    ' are lost.
                    SchemeTreeHelper.Project = New clsProject()
                    tlScheme.Nodes.Clear()

                Case Windows.Forms.DialogResult.No
                    SchemeTreeHelper.Project = New clsProject()
                    tlScheme.Nodes.Clear()

                Case Windows.Forms.DialogResult.Cancel
                    'Nothing to do.
            End Select
        End If
    End Sub

    ''' <summary>
    ''' An empty SaveTo is taken to mean no project is open. Otherwise the file path is recovered
    ''' from the ribbon caption by removing the prefix, and its folder is opened in the shell.
    ''' </summary>
    Private Sub OpenProjectFolder(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiProjectPath.ItemClick
        If SchemeTreeHelper.Project.SaveTo = "" Then
            XtraMessageBox.Show(" There is no project opened. Please, create a new project or open an existing one ! ", "Easy Database Schema", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' For a caption of the prefix followed by D:\Work\shop.file, this leaves D:\Work\shop.file
        ' and the next line turns it into D:\Work.
        Dim mvrPath As String = bbiProjectPath.Caption.Replace(ProjectFileText.ProjectPathPrefix, "")
        mvrPath = FileIO.FileSystem.GetFileInfo(mvrPath).DirectoryName
        Process.Start(mvrPath)
    End Sub

    ''' <summary>
    ''' Moves the focused node one place up among its siblings unless it is already first, then
    ''' writes each sibling's index into column 0. For example, moving the node at index 2 makes it
    ''' 1, and the siblings are renumbered 0, 1, 2 in their new order.
    ''' </summary>
    Private Sub MoveNodeUp(sender As Object, e As EventArgs) Handles btnMoveUp.Click
        Try
            Dim n As Integer = Me.tlScheme.GetNodeIndex(Me.tlScheme.FocusedNode)
            If n <> 0 Then
                Me.tlScheme.SetNodeIndex(Me.tlScheme.FocusedNode, n - 1)
            End If
            ' For a top-level node ParentNode is Nothing, so this loop throws and the empty Catch
            ' ends the handler after the move, without renumbering.
            For Each v As TreeListNode In Me.tlScheme.FocusedNode.ParentNode.Nodes
                v.SetValue(0, Me.tlScheme.GetNodeIndex(v))
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors MoveNodeUp, asking SetNodeIndex for the next position and then renumbering the
    ''' siblings' column 0. Any exception, including one from a missing focused node, is swallowed.
    ''' </summary>
    Private Sub MoveNodeDown(sender As Object, e As EventArgs) Handles btnMoveDown.Click
        Try
            Dim n As Integer = tlScheme.GetNodeIndex(Me.tlScheme.FocusedNode)
            If n >= 0 Then
                Me.tlScheme.SetNodeIndex(Me.tlScheme.FocusedNode, n + 1)
            End If
            For Each v As TreeListNode In Me.tlScheme.FocusedNode.ParentNode.Nodes
                v.SetValue(0, Me.tlScheme.GetNodeIndex(v))
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds one child node for every entry held in _columns, passing its eight fields to
    ''' SchemeTreeHelper.AddChildNode. An empty list adds nothing, and focus goes back to the tree
    ''' either way.
    ''' </summary>
    Private Sub PasteColumns(sender As Object, e As EventArgs) Handles btnPaste.Click


        Try

            If _columns.Count > 0 Then
                For Each n As _Column In _columns
                    SchemeTreeHelper.AddChildNode(n.PrimeryKey, n.AutoIncrease,
                                         n.Name, n.DataType, n.DataLength,
                                         n.AllowNullValues, n.Description,
                                         n.RelatedColumn)
                Next
            End If
            Me.tlScheme.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Level 0 nodes are tables and deeper nodes are columns, so the matching ribbon edit handler
    ''' is reused.
    ''' </summary>
    Private Sub EditSelectedItem(sender As Object, e As EventArgs) Handles btnEdit.Click
        If tlScheme.FocusedNode.Level = 0 Then
            'Editing Table
            OnEditTableClick(bbiEditTable, Nothing)
        Else
            'Editing Column
            OnEditColumnClick(bbiEditColumn, Nothing)
        End If
    End Sub

#End Region

#Region "Old Code"

    ''' <summary>
    ''' Builds a PDF for the focused table. The file name defaults to the node's column 0 plus an
    ''' underscore, and the layout is read from Resources\MainReport.repx under the startup folder.
    ''' </summary>
    Private Sub ExportReport(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim mvrSaver As New SaveFileDialog
        With mvrSaver
            .Filter = "PDF files (*.pdf)|*.pdf"
            .FileName = tlScheme.FocusedNode.GetValue(0) & "_"
            If .ShowDialog() = DialogResult.OK Then
                Dim mvrXtraRepor As New DevExpress.XtraReports.UI.XtraReport
                mvrXtraRepor.LoadLayout(Application.StartupPath & "\Resources\MainReport.repx")
                'Add report parameters
                mvrXtraRepor.Parameters.Item(0).Value = tlScheme.FocusedNode.GetValue(0)
                mvrXtraRepor.Parameters.Item(1).Value = tlScheme.FocusedNode.GetValue(7)
                mvrXtraRepor.RequestParameters = False
                Dim mvrData As New DataTable
                mvrData.Columns.Add("ColumnId", Type.GetType("System.Int16"))
                mvrData.Columns.Add("Name", Type.GetType("System.String"))
                mvrData.Columns.Add("PrimaryKey", Type.GetType("System.String"))
                mvrData.Columns.Add("DataType", Type.GetType("System.String"))
                mvrData.Columns.Add("Length", Type.GetType("System.String"))
                mvrData.Columns.Add("isNullable", Type.GetType("System.String"))
                mvrData.Columns.Add("Description", Type.GetType("System.String"))
                mvrData.Columns.Add("RelatedColumn", Type.GetType("System.String"))
                ' Each child node becomes one row. Tree columns 0, 3, 1, 4, 5, 6, 7 and 8 map in
                ' that order to ColumnId, Name, PrimaryKey, DataType, Length, isNullable,
                ' Description and RelatedColumn. Column 0 must convert to Int16.
                For i As Integer = 0 To (tlScheme.FocusedNode.Nodes.Count - 1)
                    Dim mvrColumn As DevExpress.XtraTreeList.Nodes.TreeListNode = tlScheme.FocusedNode.Nodes(i)
                    mvrData.Rows.Add(mvrColumn.GetValue(0), mvrColumn.GetValue(3), mvrColumn.GetValue(1), mvrColumn.GetValue(4), _
                                        mvrColumn.GetValue(5), mvrColumn.GetValue(6), mvrColumn.GetValue(7), mvrColumn.GetValue(8))
                    mvrColumn = Nothing
                Next
                mvrXtraRepor.DataSource = mvrData

                Dim pt As New DevExpress.XtraReports.UI.ReportPrintTool(mvrXtraRepor)
                mvrXtraRepor.Name = tlScheme.FocusedNode.GetValue(0)
                ' Writes the PDF straight to the path chosen in the dialog.
                mvrXtraRepor.ExportToPdf(.FileName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the registration form modally.
    ''' </summary>
    Private Sub ShowRegistrationDialog(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim mf As New frmRegistration
        mf.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a fixed web page in the default browser through the shell.
    ''' </summary>
    Private Sub OpenUpdatesPage(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Process.Start("https://www.paypal.com/br/webapps/mpp/home")
    End Sub

#End Region

#Region "Devexpress"

#Region "Ribbon"




#End Region

#End Region

End Class
