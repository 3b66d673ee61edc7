' Module-level state and helpers for the main form's schema tree and a project scan. EncryptText
' and DecryptText pass text to the shared security object, using one key read from the string
' table. The node helpers add table rows at the top of frmMain.tlScheme and add column rows under
' the focused table. ScanProjectFiles searches the solution folder and fills ScannedFiles and
' MatchedEntries, which it clears again at the start of every scan.
Imports MZEasyDataBaseSchema
Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.FileIO

Namespace Global.Project
 Module SchemeTreeHelper
  Public Security As New MZSecurity
  Public Project As New clsProject
  Public ScannedFiles As New DataTable
  Public MatchedEntries As New DataTable
  Public PendingText As String = String.Empty

  ''' <summary>
  ''' Both directions read the same string-table entry as the key, so text round-trips only while
  ''' that entry stays unchanged.
  ''' </summary>
  Public Function EncryptText(ByVal text As String) As String
   Return Security.EncryptTextU(text, Resources.StringTable.GetString(1382))
  End Function

  Public Function DecryptText(ByVal text As String) As String
   Return Security.DecryptTextU(text, Resources.StringTable.GetString(1382))
  End Function

  Public Sub AddSchemeNode(ByVal tableName As String, ByVal description As String, Optional ByVal identityColumn As String = "")
    ' The row values follow the tree's nine columns: name, a false flag, the identity column,
    ' three empty cells, another false flag, the description and an empty last cell.
    frmMain.tlScheme.Nodes.Add(New Object() {tableName, False, identityColumn, "", "", "", False, description, ""})
    frmMain.tlScheme.Nodes.LastNode.SelectImageIndex = 0
  End Sub

  Public Sub AddSchemeNodeAt(ByVal tableName As String, ByVal description As String, ByVal position As Long, Optional ByVal identityColumn As String = "")
   frmMain.tlScheme.Nodes.Add(New Object() {tableName, False, identityColumn, "", "", "", False, description, ""})
   frmMain.tlScheme.Nodes.LastNode.SelectImageIndex = 0
   ' The node is appended and then moved, and focus goes to the node at that position, so later
   ' AddChildNode calls attach columns under it.
   frmMain.tlScheme.SetNodeIndex(frmMain.tlScheme.Nodes.LastNode, CInt(position))
   frmMain.tlScheme.FocusedNode = frmMain.tlScheme.Nodes(CInt(position))
  End Sub

  Public Sub AddChildNode(ByVal primaryKey As Boolean, ByVal autoIncrease As String, ByVal columnName As String, ByVal dataType As String, ByVal dataLength As String, ByVal allowNull As Boolean, ByVal description As String, ByVal relatedColumn As String)
    ' FocusedNode must be set. At level 0 the focused node is a table; otherwise the focused node
    ' is a column, and the new column goes to its parent.
    If frmMain.tlScheme.FocusedNode.Level = 0 Then
     ' The first cell is the sibling count taken before the add. For example, a table with 3
     ' columns gives the new row 0-based ordinal 3. Existing rows are never renumbered.
     frmMain.tlScheme.FocusedNode.Nodes.Add(New Object() {frmMain.tlScheme.FocusedNode.Nodes.Count, primaryKey, autoIncrease, columnName, dataType, dataLength, allowNull, description, relatedColumn})
     frmMain.tlScheme.FocusedNode.Nodes.LastNode.ImageIndex = 1
     frmMain.tlScheme.FocusedNode.Nodes.LastNode.SelectImageIndex = 1
    Else
     frmMain.tlScheme.FocusedNode.ParentNode.Nodes.Add(New Object() {frmMain.tlScheme.FocusedNode.ParentNode.Nodes.Count, primaryKey, autoIncrease, columnName, dataType, dataLength, allowNull, description, relatedColumn})
     frmMain.tlScheme.FocusedNode.ParentNode.Nodes.LastNode.ImageIndex = 1
     frmMain.tlScheme.FocusedNode.ParentNode.Nodes.LastNode.SelectImageIndex = 1
    End If
  End Sub

  Public Sub AddChildNodeAt(ByVal primaryKey As Boolean, ByVal autoIncrease As String, ByVal columnName As String, ByVal dataType As String, ByVal dataLength As String, ByVal allowNull As Boolean, ByVal description As String, ByVal relatedColumn As String, ByVal position As Long)
   If frmMain.tlScheme.FocusedNode.Level = 0 Then
    frmMain.tlScheme.FocusedNode.Nodes.Add(New Object() {frmMain.tlScheme.FocusedNode.Nodes.Count, primaryKey, autoIncrease, columnName, dataType, dataLength, allowNull, description, relatedColumn})
    frmMain.tlScheme.FocusedNode.Nodes.LastNode.ImageIndex = 1
    frmMain.tlScheme.FocusedNode.Nodes.LastNode.SelectImageIndex = 1
    ' After the move, the first cell still holds the append ordinal, not the new position.
    frmMain.tlScheme.SetNodeIndex(frmMain.tlScheme.FocusedNode.Nodes.LastNode, CInt(position))
   Else
    frmMain.tlScheme.FocusedNode.ParentNode.Nodes.Add(New Object() {frmMain.tlScheme.FocusedNode.ParentNode.Nodes.Count, primaryKey, autoIncrease, columnName, dataType, dataLength, allowNull, description, relatedColumn})
    frmMain.tlScheme.FocusedNode.ParentNode.Nodes.LastNode.ImageIndex = 1
    frmMain.tlScheme.FocusedNode.ParentNode.Nodes.LastNode.SelectImageIndex = 1
    frmMain.tlScheme.SetNodeIndex(frmMain.tlScheme.FocusedNode.ParentNode.Nodes.LastNode, CInt(position))
   End If
  End Sub

  Public Sub ScanProjectFiles()
    ' Clearing both tables restarts the row counts, which serve as ids.
    ScannedFiles.Rows.Clear()
    ScannedFiles.AcceptChanges()
    MatchedEntries.Rows.Clear()
    MatchedEntries.AcceptChanges()
    frmMain.beiProgressAction.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    ' The search root is the directory holding the solution file, and the search covers all
    ' subdirectories.
    Dim folder As String = FileSystem.GetFileInfo(Project.SolutionPath).DirectoryName
    Dim files As ReadOnlyCollection(Of String) = FileSystem.GetFiles(folder, FileIO.SearchOption.SearchAllSubDirectories, New String() {Resources.StringTable.GetString(29116)})
    frmMain.beiProgressAction.EditValue = 0
    Dim index As Integer
    For index = 0 To files.Count - 1
     ' DoEvents lets the progress bar repaint, and it also lets other UI events run in the middle
     ' of the scan.
     Application.DoEvents()
     ' For 5 files, index 2 gives 2/4*100 = 50 and the last file gives 100. With one file, Max
     ' keeps the divisor at 1.
     frmMain.beiProgressAction.EditValue = index / Math.Max(files.Count - 1, 1) * 100
     Dim content As String = FileSystem.ReadAllText(files(index))
     ' Or evaluates all three Contains calls, unlike OrElse.
     If content.Contains(Resources.StringTable.GetString(29146)) Or content.Contains(Resources.StringTable.GetString(29230)) Or content.Contains(Resources.StringTable.GetString(29326)) Then
      Dim fileName As String = FileSystem.GetFileInfo(files(index)).Name
      ScannedFiles.Rows.Add(ScannedFiles.Rows.Count, fileName)
      Dim lines As String() = content.Split(vbCrLf)
      Dim lineIndex As Integer
      For lineIndex = 0 To lines.Length - 1
       Application.DoEvents()
       ' Each line is trimmed before it is compared, and the first line equal to this entry ends
       ' the scan of that file.
       If lines(lineIndex).Trim() = Resources.StringTable.GetString(29398) Then
        Exit For
       End If
       If lines(lineIndex).Trim().StartsWith(Resources.StringTable.GetString(29438)) And lines(lineIndex).Trim().Contains(Resources.StringTable.GetString(29448)) Then
        ' After the prefix is removed, the text left of the first "=" becomes the entry name and
        ' the text after the last "=" becomes the type. For "X = A.B.C" this gives the name X and
        ' the type C, minus the removed suffix.
        Dim parts As String() = lines(lineIndex).Trim().Replace(Resources.StringTable.GetString(29438), "").Split("=")
        Dim segments As String() = parts(parts.Length - 1).Trim().Split(".")
        Dim typeName As String = segments(segments.Length - 1).Replace(Resources.StringTable.GetString(29466), "")
        ' An entry row links to its file row only through the file name.
        MatchedEntries.Rows.Add(MatchedEntries.Rows.Count, fileName, parts(0).Trim(), typeName)
       End If
      Next
     End If
    Next
    ' The bar is hidden only when the loop finishes, so an exception while reading a file leaves
    ' it visible.
    frmMain.beiProgressAction.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
  End Sub

 End Module
End Namespace
