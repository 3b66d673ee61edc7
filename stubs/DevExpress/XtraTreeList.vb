' Stand-in for the DevExpress UI library (which no registry here serves): the tree list, a
' grid of nodes built on the Windows Forms DataGridView. Each node holds one value per column
' (by the column's index in Columns); child nodes show under their parent, indented. The grid
' shows the visible columns in VisibleIndex order; check editors show check boxes and button
' editors raise their ButtonClick from the "..." at the right of the cell.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList
    Public Delegate Sub FocusedNodeChangedEventHandler(sender As Object, e As FocusedNodeChangedEventArgs)
    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldNode As TreeListNode, node As TreeListNode)
            Me.OldNode = oldNode
            Me.Node = node
        End Sub
        Public ReadOnly Property OldNode As TreeListNode
        Public ReadOnly Property Node As TreeListNode
    End Class

    Public Class TreeListOptionsSelection
        Public Property MultiSelect As Boolean
    End Class
    Public Class TreeListOptionsView
        Public Property AllowBandColumnsMultiRow As Boolean
        Public Property AllowHtmlDrawHeaders As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
    End Class
    Public Class TreeListOptionsCustomization
        Public Property AllowChangeBandParent As Boolean
        Public Property AllowChangeColumnParent As Boolean
    End Class

    Public Class TreeList
        Inherits DataGridView
        Implements ISupportInitialize
        Private ReadOnly m_Flat As New List(Of TreeListNode)
        Private m_Focused As TreeListNode
        Private m_Updating As Boolean
        Private m_ColumnsBuilt As Boolean
        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler

        Public Sub New()
            m_Nodes = New TreeListNodes(Me, Nothing)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            RowHeadersWidth = 24
            BackgroundColor = SystemColors.Window
        End Sub

        Private ReadOnly m_Nodes As TreeListNodes
        Public ReadOnly Property Nodes As TreeListNodes
            Get
                Return m_Nodes
            End Get
        End Property
        Public Shadows ReadOnly Property Columns As New TreeListColumnCollection
        ''' <summary>
        ''' Bands are kept but never drawn, so no band headers appear above the columns as they do
        ''' in DevExpress.
        ''' </summary>
        Public ReadOnly Property Bands As New List(Of TreeListBand)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        ''' <summary>
        ''' Appearance and the even and odd row switches in OptionsView are stored but never applied
        ''' to any row, while DevExpress paints rows with them once enabled.
        ''' </summary>
        Public ReadOnly Property Appearance As New RowAppearances
        Public ReadOnly Property OptionsSelection As New TreeListOptionsSelection
        Public ReadOnly Property OptionsView As New TreeListOptionsView
        Public ReadOnly Property OptionsCustomization As New TreeListOptionsCustomization
        ''' <summary>
        ''' No node image is drawn, so SelectImageList, ImageIndex and SelectImageIndex have no
        ''' visible effect here, unlike DevExpress, which draws the image beside each node.
        ''' </summary>
        Public Property SelectImageList As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' The grid columns are built only here or on the first RefreshRows, and MultiSelect is
            ' read only then; columns changed later do not show, whereas DevExpress updates its
            ' columns at once.
            BuildColumns()
        End Sub

        Public Property FocusedNode As TreeListNode
            Get
                Return m_Focused
            End Get
            Set(value As TreeListNode)
                If value Is m_Focused Then Return
                Dim old As TreeListNode = m_Focused
                m_Focused = value
                ShowFocus()
                RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(old, value))
            End Set
        End Property

        ''' <summary>The node's position among its siblings.</summary>
        Public Function GetNodeIndex(node As TreeListNode) As Integer
            If node Is Nothing Then Return -1
            Return node.OwnerCollection.IndexOf(node)
        End Function

        ''' <summary>Moves the node to this position among its siblings.</summary>
        Public Sub SetNodeIndex(node As TreeListNode, index As Integer)
            Dim siblings As TreeListNodes = node.OwnerCollection
            siblings.Move(node, Math.Max(0, Math.Min(siblings.Count - 1, index)))
        End Sub

        ''' <summary>Deletes the selected nodes (the focused one when none is selected) with their children.</summary>
        Public Sub DeleteSelectedNodes()
            Dim doomed As List(Of TreeListNode) = m_Flat.Where(Function(n) n.Selected).ToList()
            If doomed.Count = 0 AndAlso m_Focused IsNot Nothing Then doomed.Add(m_Focused)
            If doomed.Count = 0 Then Return
            Dim first As TreeListNode = doomed(0)
            Dim siblings As TreeListNodes = first.OwnerCollection
            Dim nextFocus As TreeListNode = Nothing
            For i As Integer = siblings.IndexOf(first) + 1 To siblings.Count - 1
                If Not doomed.Contains(siblings(i)) Then nextFocus = siblings(i) : Exit For
            Next
            If nextFocus Is Nothing Then
                For i As Integer = siblings.IndexOf(first) - 1 To 0 Step -1
                    If Not doomed.Contains(siblings(i)) Then nextFocus = siblings(i) : Exit For
                Next
            End If
            If nextFocus Is Nothing Then nextFocus = first.ParentNode
            For Each node As TreeListNode In doomed
                node.OwnerCollection.RemoveNode(node)
            Next
            Dim old As TreeListNode = m_Focused
            m_Focused = nextFocus
            RefreshRows()
            If old IsNot nextFocus Then RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(old, nextFocus))
        End Sub

        ''' <summary>Lays the nodes out again; called whenever nodes are added, removed or moved.</summary>
        Friend Sub RefreshRows()
            If m_Updating Then Return
            If Not m_ColumnsBuilt Then BuildColumns()
            m_Updating = True
            m_Flat.Clear()
            Flatten(m_Nodes)
            Dim lost As TreeListNode = Nothing
            If m_Focused IsNot Nothing AndAlso Not m_Flat.Contains(m_Focused) Then
                lost = m_Focused
                m_Focused = Nothing
            End If
            Rows.Clear()
            For Each node As TreeListNode In m_Flat
                Dim r As Integer = Rows.Add()
                For Each gc As DataGridViewColumn In MyBase.Columns
                    Rows(r).Cells(gc.Index).Value = CellValue(node, gc)
                Next
                If MyBase.Columns.Count > 0 Then Rows(r).Cells(0).Style.Padding = New Padding(node.Level * 16, 0, 0, 0)
            Next
            m_Updating = False
            ' As in the real tree list, a tree with nodes always has a focused node.
            If m_Focused Is Nothing AndAlso (m_Flat.Count > 0 OrElse lost IsNot Nothing) Then
                m_Focused = m_Flat.FirstOrDefault()
                ShowFocus()
                RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(lost, m_Focused))
            Else
                ShowFocus()
            End If
        End Sub

        Friend Function RowOf(node As TreeListNode) As Integer
            Return m_Flat.IndexOf(node)
        End Function

        Friend Sub RefreshValue(node As TreeListNode, columnIndex As Integer)
            Dim r As Integer = m_Flat.IndexOf(node)
            If r < 0 OrElse m_Updating Then Return
            m_Updating = True
            For Each gc As DataGridViewColumn In MyBase.Columns
                If CInt(gc.Tag) = columnIndex Then Rows(r).Cells(gc.Index).Value = CellValue(node, gc)
            Next
            m_Updating = False
        End Sub

        Private Sub Flatten(nodes As TreeListNodes)
            For Each node As TreeListNode In nodes
                ' Every node is listed together with all of its children, so the whole tree always
                ' shows expanded and cannot be collapsed; DevExpress shows children only under an
                ' expanded parent, and nodes start collapsed.
                m_Flat.Add(node)
                Flatten(node.Nodes)
            Next
        End Sub

        Private Shared Function CellValue(node As TreeListNode, gc As DataGridViewColumn) As Object
            Dim value As Object = node.GetValue(CInt(gc.Tag))
            If TypeOf gc Is DataGridViewCheckBoxColumn Then
                Dim b As Boolean
                Return value IsNot Nothing AndAlso Boolean.TryParse(value.ToString, b) AndAlso b
            End If
            Return value
        End Function

        Private Sub BuildColumns()
            m_ColumnsBuilt = True
            MultiSelect = OptionsSelection.MultiSelect
            MyBase.Columns.Clear()
            For Each c As TreeListColumn In Columns.Where(Function(x) x.Visible AndAlso x.VisibleIndex >= 0).OrderBy(Function(x) x.VisibleIndex)
                Dim gc As DataGridViewColumn
                If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then
                    gc = New DataGridViewCheckBoxColumn
                Else
                    gc = New DataGridViewTextBoxColumn
                End If
                gc.HeaderText = c.Caption
                gc.Tag = c.AbsoluteIndex
                ' Headers never sort here, and AllowSort and SortOrder are ignored, while a
                ' DevExpress tree list sorts on a header click by default.
                gc.SortMode = DataGridViewColumnSortMode.NotSortable
                gc.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly
                ' Widths are capped at 160 pixels, and MinWidth and FixedWidth are ignored;
                ' DevExpress uses the column's Width as set.
                If c.Width > 0 Then gc.Width = Math.Min(c.Width, 160)
                MyBase.Columns.Add(gc)
            Next
        End Sub

        Private Sub ShowFocus()
            If m_Updating Then Return
            Dim r As Integer = m_Flat.IndexOf(m_Focused)
            m_Updating = True
            If r >= 0 AndAlso MyBase.Columns.Count > 0 Then
                CurrentCell = Rows(r).Cells(0)
            ElseIf r < 0 Then
                ClearSelection()
            End If
            m_Updating = False
        End Sub

        Private Function ColumnEditAt(gridColumn As Integer) As RepositoryItem
            Return Columns(CInt(MyBase.Columns(gridColumn).Tag)).ColumnEdit
        End Function

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If m_Updating OrElse CurrentCell Is Nothing Then Return
            Dim r As Integer = CurrentCell.RowIndex
            If r >= 0 AndAlso r < m_Flat.Count Then
                m_Updating = True
                FocusedNode = m_Flat(r)
                m_Updating = False
            End If
        End Sub

        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewCheckBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If m_Updating OrElse e.RowIndex < 0 OrElse e.RowIndex >= m_Flat.Count Then Return
            m_Flat(e.RowIndex).StoreValue(CInt(MyBase.Columns(e.ColumnIndex).Tag), Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
        End Sub

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not TypeOf ColumnEditAt(e.ColumnIndex) Is RepositoryItemButtonEdit Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim box As New Rectangle(e.CellBounds.Right - 20, e.CellBounds.Top + 2, 18, e.CellBounds.Height - 4)
            ButtonRenderer.DrawButton(e.Graphics, box, "...", Font, False, VisualStyles.PushButtonState.Normal)
            e.Handled = True
        End Sub

        Protected Overrides Sub OnCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim editor As RepositoryItemButtonEdit = TryCast(ColumnEditAt(e.ColumnIndex), RepositoryItemButtonEdit)
            If editor Is Nothing OrElse e.X < GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Width - 20 Then Return
            ' A single "..." is drawn, and the click always reports the first of Buttons however
            ' many the editor has, while DevExpress draws each button and reports the one clicked.
            editor.RaiseButtonClick(Me, If(editor.Buttons.Count > 0, editor.Buttons(0), Nothing))
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNode
        Private ReadOnly m_Values As New List(Of Object)
        Private ReadOnly m_Owner As TreeList
        Friend ReadOnly OwnerCollection As TreeListNodes
        Friend Sub New(owner As TreeList, collection As TreeListNodes, values As Object())
            m_Owner = owner
            OwnerCollection = collection
            m_Values.AddRange(values)
            Nodes = New TreeListNodes(owner, Me)
        End Sub
        Public ReadOnly Property Nodes As TreeListNodes
        Public Property ImageIndex As Integer
        Public Property SelectImageIndex As Integer
        Public ReadOnly Property TreeList As TreeList
            Get
                Return m_Owner
            End Get
        End Property
        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return OwnerCollection.ParentNode
            End Get
        End Property
        Public ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property
        ''' <summary>Whether the node's row is selected in the tree list.</summary>
        Public Property Selected As Boolean
            Get
                Dim r As Integer = RowIndex()
                Return r >= 0 AndAlso m_Owner.Rows(r).Selected
            End Get
            Set(value As Boolean)
                Dim r As Integer = RowIndex()
                If r >= 0 Then m_Owner.Rows(r).Selected = value
            End Set
        End Property
        Private Function RowIndex() As Integer
            Return m_Owner.RowOf(Me)
        End Function
        ''' <summary>The value in the column with this index (a missing value is Nothing).</summary>
        Public Function GetValue(columnIndex As Integer) As Object
            ' Only a column index is accepted here, whereas DevExpress GetValue also takes a
            ' TreeListColumn or a field name.
            Return If(columnIndex < m_Values.Count, m_Values(columnIndex), Nothing)
        End Function
        Public Sub SetValue(columnIndex As Integer, value As Object)
            StoreValue(columnIndex, value)
            m_Owner.RefreshValue(Me, columnIndex)
        End Sub
        Friend Sub StoreValue(columnIndex As Integer, value As Object)
            While m_Values.Count <= columnIndex
                m_Values.Add(Nothing)
            End While
            m_Values(columnIndex) = value
        End Sub
    End Class

    Public Class TreeListNodes
        Implements IEnumerable(Of TreeListNode)
        Private ReadOnly m_List As New List(Of TreeListNode)
        Private ReadOnly m_Owner As TreeList
        Friend ReadOnly ParentNode As TreeListNode
        Friend Sub New(owner As TreeList, parent As TreeListNode)
            m_Owner = owner
            ParentNode = parent
        End Sub
        ''' <summary>Adds a node holding these values, one per column index.</summary>
        Public Function Add(ParamArray values As Object()) As TreeListNode
            Dim node As New TreeListNode(m_Owner, Me, If(values, New Object() {}))
            m_List.Add(node)
            m_Owner.RefreshRows()
            Return node
        End Function
        Public Sub Clear()
            m_List.Clear()
            m_Owner.RefreshRows()
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As TreeListNode
            Get
                Return m_List(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property
        Public ReadOnly Property LastNode As TreeListNode
            Get
                Return If(m_List.Count = 0, Nothing, m_List(m_List.Count - 1))
            End Get
        End Property
        Public ReadOnly Property FirstNode As TreeListNode
            Get
                Return If(m_List.Count = 0, Nothing, m_List(0))
            End Get
        End Property
        Friend Function IndexOf(node As TreeListNode) As Integer
            Return m_List.IndexOf(node)
        End Function
        Friend Sub RemoveNode(node As TreeListNode)
            m_List.Remove(node)
        End Sub
        Friend Sub Move(node As TreeListNode, index As Integer)
            m_List.Remove(node)
            m_List.Insert(index, node)
            m_Owner.RefreshRows()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of TreeListNode) Implements IEnumerable(Of TreeListNode).GetEnumerator
            Return m_List.ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowMoveToCustomizationForm As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property ShowInExpressionEditor As Boolean = True
    End Class

    Public Class TreeListColumn
        Inherits Component
        Public Property Name As String
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        ''' <summary>
        ''' Visible and VisibleIndex are kept apart here, and BuildColumns shows a column only when
        ''' both say so; in DevExpress the two are linked, and setting one updates the other.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer
        Public Property MinWidth As Integer
        Public Property RowIndex As Integer
        Public Property SortOrder As SortOrder
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        ''' <summary>The column's index in its tree list's Columns, which node values are stored by.</summary>
        Public Property AbsoluteIndex As Integer = -1
    End Class

    Public Class TreeListColumnCollection
        Inherits ItemCollection(Of TreeListColumn)
        Protected Overrides Sub InsertItem(index As Integer, item As TreeListColumn)
            MyBase.InsertItem(index, item)
            For i As Integer = 0 To Count - 1
                Me(i).AbsoluteIndex = i
            Next
        End Sub
    End Class

    Public Class TreeListOptionsBand
        Public Property FixedWidth As Boolean
    End Class

    Public Class TreeListBand
        Inherits Component
        Public Property Name As String
        Public Property Caption As String = ""
        Public Property Width As Integer
        Public Property MinWidth As Integer
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
        Public ReadOnly Property Bands As New List(Of TreeListBand)
        Public ReadOnly Property OptionsBand As New TreeListOptionsBand
    End Class
End Namespace
