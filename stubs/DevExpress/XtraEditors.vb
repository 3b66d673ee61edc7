' Stand-in for the DevExpress UI library (which no registry here serves): the editors, each
' built on the nearest Windows Forms control. What the program reads back or the user acts on
' works; appearance and layout settings are plain properties that keep their values.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        TopLeft
        TopCenter
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomCenter
    End Enum

    Public Class XtraForm
        Inherits Form
        ''' <summary>Kept as a plain setting: the designer's sizes are used as they are, unscaled.</summary>
        Public Shadows Property AutoScaleMode As AutoScaleMode
    End Class

    Public NotInheritable Class XtraMessageBox
        Public Shared Function Show(text As String) As DialogResult
            ' A standard Windows Forms message box is shown, without the skinning DevExpress gives
            ' XtraMessageBox.
            Return MessageBox.Show(text)
        End Function
        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    Public Class TextEdit
        Inherits TextBox
        Implements ISupportInitialize
        Private ReadOnly m_Properties As RepositoryItemTextEdit
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            m_Properties = CreateProperties()
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit(Me)
        End Function
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return m_Properties
            End Get
        End Property
        Public Property MenuManager As Object
        Public Property StyleController As Object
        Public Property EditValue As Object
            Get
                ' EditValue always reads back as the text, so a number set here returns as a
                ' string and Nothing returns as an empty string, whereas DevExpress's TextEdit
                ' keeps the object that was assigned.
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    ''' <summary>A text box whose editor buttons sit at its right edge and raise ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Public Event ButtonClick As ButtonPressedEventHandler
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Dim props As New RepositoryItemButtonEdit(Me)
            AddHandler props.ButtonClick, Sub(s, e) RaiseEvent ButtonClick(Me, e)
            AddHandler props.Buttons.ItemAdded, AddressOf AddButton
            Return props
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property
        Private Sub AddButton(button As EditorButton)
            Dim b As New Button With {.Text = If(button.Caption = "", "...", button.Caption), .Dock = DockStyle.Right, .Width = 24, .Cursor = Cursors.Default}
            AddHandler b.Click, Sub() Properties.RaiseButtonClick(Me, button)
            Controls.Add(b)
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox
        Implements ISupportInitialize
        Private ReadOnly m_Properties As RepositoryItemComboBox
        Public Sub New()
            m_Properties = New RepositoryItemComboBox(Me)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return m_Properties
            End Get
        End Property
        Public Property MenuManager As Object
        Public Property StyleController As Object
        Public Property EditValue As Object
            Get
                ' This gives the shown text rather than the selected item object that DevExpress's
                ' ComboBoxEdit returns, so an item that is not a string comes back as its ToString
                ' text.
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Implements ISupportInitialize
        Private ReadOnly m_Properties As RepositoryItemCheckEdit
        Public Sub New()
            m_Properties = New RepositoryItemCheckEdit(Me)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return m_Properties
            End Get
        End Property
        Public Property MenuManager As Object
        Public Property StyleController As Object
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Private Shared ReadOnly s_ToolTips As New ToolTip With {.ShowAlways = True}
        Private m_ToolTip As String = ""
        Public Property StyleController As Object
        Public Property ImageLocation As ImageLocation
        ''' <summary>
        ''' ToolTipTitle is stored but never shown, since only ToolTip reaches the tooltip, whereas
        ''' DevExpress shows the title above the tooltip text.
        ''' </summary>
        Public Property ToolTipTitle As String
        ''' <summary>Shown when the pointer rests on the button.</summary>
        Public Property ToolTip As String
            Get
                Return m_ToolTip
            End Get
            Set(value As String)
                m_ToolTip = value
                s_ToolTips.SetToolTip(Me, value)
            End Set
        End Property
    End Class

    Public Class LabelControl
        Inherits Label
        Public Sub New()
            AutoSize = True
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As Object
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As Object
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>One entry of a CheckedListBoxControl; its CheckState is the box the user sees.</summary>
    Public Class CheckedListBoxItem
        Private ReadOnly m_Owner As CheckedListBox
        Private ReadOnly m_Index As Integer
        Friend Sub New(owner As CheckedListBox, index As Integer)
            m_Owner = owner
            m_Index = index
        End Sub
        Public Property CheckState As CheckState
            Get
                Return m_Owner.GetItemCheckState(m_Index)
            End Get
            Set(value As CheckState)
                m_Owner.SetItemCheckState(m_Index, value)
            End Set
        End Property
        Public ReadOnly Property Value As Object
            Get
                Return m_Owner.Items(m_Index)
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Private ReadOnly m_Owner As CheckedListBox
        Friend Sub New(owner As CheckedListBox)
            m_Owner = owner
        End Sub
        Public Function Add(value As Object, isChecked As Boolean) As Integer
            Return m_Owner.Items.Add(value, isChecked)
        End Function
        Public Function Add(value As Object) As Integer
            Return m_Owner.Items.Add(value)
        End Function
        Default Public ReadOnly Property Item(index As Integer) As CheckedListBoxItem
            Get
                ' A new wrapper is made on each read, so two reads of the same index give
                ' different objects, unlike DevExpress, where the collection holds its item
                ' objects.
                Return New CheckedListBoxItem(m_Owner, index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return m_Owner.Items.Count
            End Get
        End Property
    End Class

    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize
        Private ReadOnly m_Items As CheckedListBoxItemCollection
        Public Sub New()
            m_Items = New CheckedListBoxItemCollection(Me)
            CheckOnClick = True
        End Sub
        Public Shadows ReadOnly Property Items As CheckedListBoxItemCollection
            Get
                Return m_Items
            End Get
        End Property
        Public ReadOnly Property ItemCount As Integer
            Get
                Return MyBase.Items.Count
            End Get
        End Property
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As Object
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A row of radio buttons, one per item of Properties.Items.</summary>
    Public Class RadioGroup
        Inherits FlowLayoutPanel
        Private ReadOnly m_Properties As RepositoryItemRadioGroup
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            m_Properties = New RepositoryItemRadioGroup
            AddHandler m_Properties.Items.ItemAdded, AddressOf AddRadio
        End Sub
        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return m_Properties
            End Get
        End Property
        Public Property StyleController As Object
        Public Property SelectedIndex As Integer
            Get
                For i As Integer = 0 To Controls.Count - 1
                    If CType(Controls(i), RadioButton).Checked Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                For i As Integer = 0 To Controls.Count - 1
                    CType(Controls(i), RadioButton).Checked = (i = value)
                Next
            End Set
        End Property
        Private Sub AddRadio(item As RadioGroupItem)
            Dim rb As New RadioButton With {.Text = item.Description, .AutoSize = True}
            AddHandler rb.CheckedChanged, Sub() If rb.Checked Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            Controls.Add(rb)
        End Sub
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar
        Implements ISupportInitialize
        Public ReadOnly Property Properties As New RepositoryItemProgressBar
        Public Property StyleController As Object
        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(v As Integer)
                Value = Math.Max(Minimum, Math.Min(Maximum, v))
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SearchControl
        Inherits TextBox
        Public ReadOnly Property Properties As New RepositoryItemSearchControl
        ''' <summary>
        ''' Client is only stored and typing filters nothing, whereas DevExpress's SearchControl
        ''' filters the client control's data.
        ''' </summary>
        Public Property Client As Object
        Public Property StyleController As Object
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Glyph
        Clear
        Search
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        ''' <summary>
        ''' Only kind, caption and image are kept; width, enabled, visible, isLeft, toolTip and the
        ''' other arguments are dropped, though DevExpress applies them to the button.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, appearance As SerializableAppearanceObject, toolTip As String, tag As Object, superTip As Object, enableImageTransparency As Boolean)
            Me.Kind = kind
            Me.Caption = caption
            Me.Image = image
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Image As Image
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)
    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Class EditorButtonCollection
        Inherits ItemCollection(Of EditorButton)
    End Class

    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String = ""
    End Class

    Public Class RadioGroupItemCollection
        Inherits ItemCollection(Of RadioGroupItem)
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property AutoHeight As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private ReadOnly m_Owner As TextBoxBase
        Public Sub New()
        End Sub
        Friend Sub New(owner As TextBoxBase)
            m_Owner = owner
        End Sub
        ''' <summary>
        ''' Without an owner control, ReadOnly reads False and a set is lost, whereas a DevExpress
        ''' repository item keeps the value itself.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return m_Owner IsNot Nothing AndAlso m_Owner.ReadOnly
            End Get
            Set(value As Boolean)
                If m_Owner IsNot Nothing Then m_Owner.ReadOnly = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Sub New()
        End Sub
        Friend Sub New(owner As TextBoxBase)
            MyBase.New(owner)
        End Sub
        Public ReadOnly Property Buttons As New EditorButtonCollection
        ''' <summary>Raises ButtonClick, as a click on one of the editor's buttons does.</summary>
        Public Sub RaiseButtonClick(sender As Object, button As EditorButton)
            RaiseEvent ButtonClick(sender, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem
        Private ReadOnly m_Owner As ComboBox
        Friend Sub New(owner As ComboBox)
            m_Owner = owner
        End Sub
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return m_Owner.Items
            End Get
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private ReadOnly m_Owner As CheckBox
        Public Sub New()
        End Sub
        Friend Sub New(owner As CheckBox)
            m_Owner = owner
        End Sub
        ''' <summary>
        ''' Without an owner check box the caption reads empty and a set is lost, whereas DevExpress
        ''' stores the caption on the repository item.
        ''' </summary>
        Public Property Caption As String
            Get
                Return If(m_Owner Is Nothing, "", m_Owner.Text)
            End Get
            Set(value As String)
                If m_Owner IsNot Nothing Then m_Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property ShowTitle As Boolean
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
    End Class

    Public Class RepositoryItemSearchControl
        Inherits RepositoryItem
        Public Property Client As Object
        Public ReadOnly Property Buttons As New EditorButtonCollection
    End Class

    Public Class ClearButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Clear)
        End Sub
    End Class

    Public Class SearchButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Search)
        End Sub
    End Class
End Namespace
