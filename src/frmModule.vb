' Builds a Visual Basic module skeleton from the top-level nodes of the scheme tree on frmMain and
' shows it in the editor box, from where it can be saved to a .vb file or copied to the clipboard.
' Loading the form runs the generation once, and the save and copy buttons then work on whatever
' text the editor holds at that moment, including the user's edits.
Imports FastColoredTextBoxNS
Imports DevExpress.XtraEditors

Public Class frmModule
    ''' <summary>
    ''' Fired when frmModule Is loaded
    ''' </summary>
    Private Sub frmModule_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The text is rebuilt from frmMain.tlScheme on every load, so anything typed in the editor
        ' earlier is overwritten.
        DataBase_Module()
    End Sub
    ''' <summary>
    ''' Begin The declaration And definition To frmModule
    ''' </summary>
    Public Sub DataBase_Module()
        Dim strModule As String = "Module : "
        '[LibrarySubs]
        Dim vpfSub As New Text.StringBuilder
        vpfSub.AppendLine()
        vpfSub.AppendLine("'***************************************************************")
        vpfSub.AppendLine("' Sub Library")
        vpfSub.AppendLine()

        ' Only the root Nodes collection is walked, so child nodes add nothing; for a node whose
        ' first column is Customers, this emits "Private Sub Customers()" with a comment line
        ' inside.
        For Each stn As DevExpress.XtraTreeList.Nodes.TreeListNode In frmMain.tlScheme.Nodes
            vpfSub.AppendLine("Private Sub " & stn.GetValue(0) & "()" & vbCrLf & vbTab & vbTab & "'Load Table " & stn.GetValue(0) & vbCrLf & "End Sub")
        Next

        Dim vpfDeclaration As New Text.StringBuilder
        For Each stn As DevExpress.XtraTreeList.Nodes.TreeListNode In frmMain.tlScheme.Nodes
            vpfDeclaration.AppendLine("Private " & stn.GetValue(0) & " As New ")
        Next

        vpfDeclaration.AppendLine()

        vpfDeclaration.AppendLine("'***************************************************************")
        vpfDeclaration.AppendLine("' Declaration for module Library")

        For Each stn As DevExpress.XtraTreeList.Nodes.TreeListNode In frmMain.tlScheme.Nodes
            vpfDeclaration.AppendLine(String.Format("'Declaration of {0}", stn.GetValue(0)))
        Next
        vpfDeclaration.AppendLine("'***************************************************************")
        vpfDeclaration.AppendLine()

        For Each stn As DevExpress.XtraTreeList.Nodes.TreeListNode In frmMain.tlScheme.Nodes
            ' LoadSingleTable is a format string whose {0} receives the node name, so every
            ' placeholder in that resource gets the same name.
            vpfDeclaration.AppendLine(String.Format(ScriptResources.ProjectTemplates.LoadSingleTable, stn.GetValue(0)))
        Next
        vpfDeclaration.AppendLine()

        Dim vpfMethod As New Text.StringBuilder
        For Each stn As DevExpress.XtraTreeList.Nodes.TreeListNode In frmMain.tlScheme.Nodes
            vpfMethod.AppendLine("Private Sub Refresh_" & stn.GetValue(0) & "()" & vbCrLf & vbTab & vbTab & "'Load Your code At " & stn.GetValue(0) & vbCrLf & "End Sub")
        Next
        ' PublicModule's placeholders are filled in this order: the "Module : " prefix, the sub
        ' library, the declarations, the Refresh_ methods, then five fixed template resources.
        fctbModule.Text = String.Format(ScriptResources.ProjectTemplates.PublicModule, strModule, vpfSub.ToString, vpfDeclaration.ToString, vpfMethod.ToString, ScriptResources.ProjectTemplates.PubicSubLoad, ScriptResources.ProjectTemplates.PublicSubSave, ScriptResources.ProjectTemplates.ReturnIndex, ScriptResources.ProjectTemplates.ReturnValue, ScriptResources.ProjectTemplates.Controling)
    End Sub

    ''' <summary>
    ''' fired when the user choose to close Module
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' fired when the user choose to save file As other place
    ''' </summary>
    Private Sub btnSaveAs_Click(sender As Object, e As EventArgs) Handles btnSaveAs.Click
        Dim sfdSave As New SaveFileDialog
        With sfdSave
            .Filter = "Visual Basic Files *.vb |*.vb"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' False overwrites an existing file instead of appending, and Encoding.Unicode
                ' writes the text as UTF-16.
                FileIO.FileSystem.WriteAllText(.FileName, fctbModule.Text, False, System.Text.Encoding.Unicode)
            End If
        End With
    End Sub

    ''' <summary>
    ''' fired when the user choose to proceed copy
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' Trim makes whitespace-only text count as empty, so it shows the warning instead of
        ' copying.
        If fctbModule.Text.Trim <> "" Then
            'Copying your code to the clipboard.
            System.Windows.Forms.Clipboard.SetText(fctbModule.Text)
        Else
            XtraMessageBox.Show("Can't copy null code ", "Copy to Clipboard", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Class
