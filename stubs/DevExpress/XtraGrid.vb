' Stand-in for the DevExpress UI library (which no registry here serves): the grid, a Windows
' Forms DataGridView that shows its DataSource (a DataTable, through its default view) with the
' columns of its main view.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits DataGridView
        Implements ISupportInitialize
        Private m_MainView As BaseView
        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            ' The grid is always read-only here, whatever the view's options say, while a
            ' DevExpress grid view lets cells be edited by default.
            [ReadOnly] = True
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
        End Sub
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public Property MainView As BaseView
            Get
                Return m_MainView
            End Get
            Set(value As BaseView)
                m_MainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property
        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                ' Columns are copied from the main view only at this moment, so a column added,
                ' hidden or moved later shows only once DataSource is set again; DevExpress shows
                ' such changes at once.
                Columns.Clear()
                Dim view As GridView = TryCast(m_MainView, GridView)
                If view IsNot Nothing Then
                    For Each c As Columns.GridColumn In view.Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                        Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c.FieldName, .HeaderText = c.Caption, .Name = c.Name})
                    Next
                End If
                MyBase.DataSource = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            Dim view As GridView = TryCast(m_MainView, GridView)
            If view IsNot Nothing Then view.RaiseFocusedRowChanged()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowGroup As DefaultBoolean
        Public Property AllowMerge As DefaultBoolean
        Public Property AllowMove As Boolean = True
        Public Property AllowShowHide As Boolean = True
    End Class

    Public Class GridColumn
        Inherits Component
        Public Property Name As String
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        ''' <summary>
        ''' Visible and VisibleIndex are kept apart here, and a column needs both to show; in
        ''' DevExpress they are linked, and setting one updates the other.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public ReadOnly Property OptionsColumn As New OptionsColumn
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property GridControl As GridControl
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowGroupPanel As Boolean = True
    End Class

    Public Class GridView
        Inherits BaseView
        Private m_Focused As Integer = -1
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public ReadOnly Property Columns As New List(Of Columns.GridColumn)
        Public ReadOnly Property Appearance As New RowAppearances
        Public ReadOnly Property OptionsView As New GridOptionsView
        ''' <summary>The index of the grid's current row, or -1 when it has none.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                ' Gives -1 when no row is current, where DevExpress gives
                ' GridControl.InvalidRowHandle.
                If GridControl Is Nothing OrElse GridControl.CurrentRow Is Nothing Then Return -1
                Return GridControl.CurrentRow.Index
            End Get
            Set(value As Integer)
                If GridControl IsNot Nothing AndAlso value >= 0 AndAlso value < GridControl.Rows.Count Then GridControl.CurrentCell = GridControl.Rows(value).Cells(0)
            End Set
        End Property
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            If GridControl Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= GridControl.Rows.Count Then Return Nothing
            Dim view As DataRowView = TryCast(GridControl.Rows(rowHandle).DataBoundItem, DataRowView)
            Return If(view Is Nothing, Nothing, view.Row)
        End Function
        Friend Sub RaiseFocusedRowChanged()
            Dim handle As Integer = FocusedRowHandle
            If handle = m_Focused Then Return
            Dim previous As Integer = m_Focused
            m_Focused = handle
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(previous, handle))
        End Sub
    End Class
End Namespace
