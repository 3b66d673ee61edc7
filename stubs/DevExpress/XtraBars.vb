' Stand-in for the DevExpress UI library (which no registry here serves): bar items, popup
' menus, the ribbon, its status bar and the backstage view, built on Windows Forms tool strips
' and panels. Every visible page, group and item is shown and a click raises ItemClick; the
' captions, Enabled and Visibility of items and Enabled/Visible of groups show live.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum
    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
    End Enum

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)
    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class BarItem
        Inherits Component
        Private m_Caption As String = ""
        Private m_Enabled As Boolean = True
        Private m_Visibility As BarItemVisibility = BarItemVisibility.Always
        Public Event ItemClick As ItemClickEventHandler
        ''' <summary>Raised when what the item shows changes, so that its tool strip items follow.</summary>
        Public Event Changed As EventHandler
        Public Property Id As Integer
        Public Property Name As String
        ''' <summary>
        ''' Glyph and LargeGlyph are kept but never drawn in this stub, while DevExpress shows them
        ''' on the item's links.
        ''' </summary>
        Public Property Glyph As Image
        Public Property LargeGlyph As Image
        Public Property Description As String
        Public Property CategoryGuid As Guid
        Public Property RibbonStyle As RibbonItemStyles
        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = If(value, "")
                OnChanged()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                m_Enabled = value
                OnChanged()
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return m_Visibility
            End Get
            Set(value As BarItemVisibility)
                m_Visibility = value
                OnChanged()
            End Set
        End Property
        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ''' <summary>Raises ItemClick, as a click on one of the item's links does.</summary>
        Public Sub PerformClick()
            If m_Enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupMenu
    End Class

    Public Class BarEditItem
        Inherits BarItem
        Private m_EditValue As Object
        Public Property Edit As RepositoryItem
        Public Property Width As Integer
        Public Property EditValue As Object
            Get
                Return m_EditValue
            End Get
            Set(value As Object)
                m_EditValue = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class SkinRibbonGalleryBarItem
        Inherits BarItem
        Public Event GalleryItemClick As GalleryItemClickEventHandler
        ''' <summary>Raises GalleryItemClick for the gallery item with this caption.</summary>
        Public Sub PerformGalleryItemClick(caption As String)
            ' Only the event is raised here, whereas DevExpress's skin gallery also applies the
            ' chosen skin itself when one of its items is clicked.
            RaiseEvent GalleryItemClick(Me, New GalleryItemClickEventArgs(New GalleryItem With {.Caption = caption}))
        End Sub
    End Class

    Public Class BarItemLinkCollection
        Inherits Collections.ObjectModel.Collection(Of BarItem)
    End Class

    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Name As String
        Public Property Ribbon As RibbonControl
        Public Property ShowNavigationHeader As DefaultBoolean
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Makes the tool strip item that shows a bar item and keeps it in step with it.</summary>
    Friend Module BarItemViews
        Friend Function CreateView(item As BarItem) As ToolStripItem
            Dim view As ToolStripItem
            Dim button As BarButtonItem = TryCast(item, BarButtonItem)
            If TypeOf item Is SkinRibbonGalleryBarItem Then
                Dim gallery As New ToolStripDropDownButton
                For Each skin As String In LookAndFeel.UserLookAndFeel.SkinNames
                    Dim name As String = skin
                    gallery.DropDownItems.Add(name, Nothing, Sub() CType(item, SkinRibbonGalleryBarItem).PerformGalleryItemClick(name))
                Next
                view = gallery
            ElseIf TypeOf item Is BarEditItem Then
                ' Every BarEditItem is drawn as a progress bar whatever its Edit repository item
                ' is, whereas DevExpress shows the editor that Edit describes.
                view = New ToolStripProgressBar With {.Width = Math.Max(CType(item, BarEditItem).Width, 100)}
            ElseIf button IsNot Nothing AndAlso button.DropDownControl IsNot Nothing Then
                Dim split As New ToolStripSplitButton
                AddHandler split.ButtonClick, Sub() item.PerformClick()
                For Each link As BarItem In button.DropDownControl.ItemLinks
                    split.DropDownItems.Add(CreateMenuItem(link))
                Next
                view = split
            Else
                view = New ToolStripButton
                AddHandler view.Click, Sub() item.PerformClick()
            End If
            view.ToolTipText = item.Description
            Sync(view, item)
            AddHandler item.Changed, Sub() Sync(view, item)
            Return view
        End Function

        Friend Function CreateMenuItem(item As BarItem) As ToolStripMenuItem
            Dim menuItem As New ToolStripMenuItem
            AddHandler menuItem.Click, Sub() item.PerformClick()
            Sync(menuItem, item)
            AddHandler item.Changed, Sub() Sync(menuItem, item)
            Return menuItem
        End Function

        Private Sub Sync(view As ToolStripItem, item As BarItem)
            Dim progress As ToolStripProgressBar = TryCast(view, ToolStripProgressBar)
            If progress IsNot Nothing Then
                Dim value As Double
                If Double.TryParse(Convert.ToString(CType(item, BarEditItem).EditValue), value) AndAlso Not Double.IsNaN(value) Then
                    progress.Value = CInt(Math.Max(0, Math.Min(100, value)))
                End If
            Else
                view.Text = item.Caption
            End If
            view.Enabled = item.Enabled
            ' Only Never hides the view here, so OnlyInCustomizing items stay visible at runtime,
            ' unlike DevExpress, which shows them only while the bars are being customized.
            view.Available = item.Visibility <> BarItemVisibility.Never
            If progress IsNot Nothing Then progress.ProgressBar.Visible = view.Available
        End Sub
    End Module
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonControlStyle
        [Default]
        Office2007
        Office2010
        Office2013
        MacOffice
    End Enum
    Public Enum RibbonControlColorScheme
        [Default]
        Yellow
        Blue
        Green
    End Enum
    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Class GalleryItem
        Public Property Caption As String
    End Class

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)
    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As GalleryItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As GalleryItem
    End Class

    Public Class RibbonForm
        Inherits Form
        ''' <summary>Kept as a plain setting: the designer's sizes are used as they are, unscaled.</summary>
        Public Shadows Property AutoScaleMode As AutoScaleMode
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Private m_Enabled As Boolean = True
        Private m_Visible As Boolean = True
        Friend Event Changed As EventHandler
        Public Property Name As String
        Public Property Text As String = ""
        Public Property ShowCaptionButton As Boolean
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                m_Enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String
        Public Property Text As String = ""
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    ''' <summary>
    ''' A strip with the application button and the quick access items above a tab per page; each
    ''' page shows its groups, each group a tool strip of its items.
    ''' </summary>
    Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly m_Tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly m_TopStrip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private m_Built As Boolean
        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(m_Tabs)
            Controls.Add(m_TopStrip)
        End Sub
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property ApplicationButtonDropDownControl As BackstageViewControl
        Public Property MaxItemId As Integer
        Public Property RibbonStyle As RibbonControlStyle
        Public Property StatusBar As RibbonStatusBar
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' The ribbon is built once, from the pages, groups, items and quick access links
            ' present when the control is first created; anything added or removed afterwards is
            ' not shown, while DevExpress's ribbon follows such changes.
            If m_Built Then Return
            m_Built = True
            Dim appButton As New ToolStripButton("☰")
            AddHandler appButton.Click, Sub() If ApplicationButtonDropDownControl IsNot Nothing Then ApplicationButtonDropDownControl.ShowView()
            m_TopStrip.Items.Add(appButton)
            For Each item As BarItem In Toolbar.ItemLinks
                m_TopStrip.Items.Add(BarItemViews.CreateView(item))
            Next
            For Each page As RibbonPage In Pages
                Dim tab As New TabPage(page.Text)
                Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
                For Each group As RibbonPageGroup In page.Groups
                    flow.Controls.Add(CreateGroupView(group))
                Next
                tab.Controls.Add(flow)
                m_Tabs.TabPages.Add(tab)
            Next
        End Sub

        Private Function CreateGroupView(group As RibbonPageGroup) As GroupBox
            Dim box As New GroupBox With {.Text = group.Text, .Height = 58}
            Dim strip As New ToolStrip With {.Location = New Point(4, 18), .GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = False, .Dock = DockStyle.None}
            For Each item As BarItem In group.ItemLinks
                strip.Items.Add(BarItemViews.CreateView(item))
            Next
            box.Controls.Add(strip)
            box.Width = Math.Max(strip.PreferredSize.Width, TextRenderer.MeasureText(group.Text, box.Font).Width) + 16
            box.Enabled = group.Enabled
            box.Visible = group.Visible
            AddHandler group.Changed, Sub()
                                          box.Enabled = group.Enabled
                                          box.Visible = group.Visible
                                      End Sub
            Return box
        End Function
    End Class

    ''' <summary>Shows its items' captions, and the progress item's value while it is visible.</summary>
    Public Class RibbonStatusBar
        Inherits StatusStrip
        Private m_Built As Boolean
        Public Sub New()
            Dock = DockStyle.Bottom
        End Sub
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If m_Built Then Return
            m_Built = True
            For Each item As BarItem In ItemLinks
                If TypeOf item Is BarEditItem Then
                    Dim caption As New ToolStripStatusLabel
                    Dim sync As EventHandler = Sub()
                                                   caption.Text = item.Caption
                                                   caption.Available = item.Visibility <> BarItemVisibility.Never
                                               End Sub
                    sync(Nothing, Nothing)
                    AddHandler item.Changed, sync
                    Items.Add(caption)
                    Items.Add(BarItemViews.CreateView(item))
                Else
                    ' Items other than edit items become link labels whose Enabled and Visibility
                    ' are never applied, whereas DevExpress hides a status bar item whose
                    ' Visibility is Never and greys out a disabled one.
                    Dim label As New ToolStripStatusLabel With {.IsLink = True, .Text = item.Caption}
                    AddHandler label.Click, Sub() item.PerformClick()
                    AddHandler item.Changed, Sub() label.Text = item.Caption
                    Items.Add(label)
                End If
            Next
        End Sub
    End Class

    Public Delegate Sub BackstageViewItemEventHandler(sender As Object, e As BackstageViewItemEventArgs)
    Public Class BackstageViewItemEventArgs
        Inherits EventArgs
        Public Sub New(item As BackstageViewItemBase)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BackstageViewItemBase
    End Class

    Public Class BackstageViewItemBase
        Inherits Component
        Public Property Name As String
        Public Property Caption As String = ""
        Public Property Glyph As Image
    End Class

    Public Class BackstageViewButtonItem
        Inherits BackstageViewItemBase
        Public Event ItemClick As BackstageViewItemEventHandler
        ''' <summary>Raises ItemClick, as a click on the item in the backstage view does.</summary>
        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New BackstageViewItemEventArgs(Me))
        End Sub
    End Class

    Public Class BackstageViewTabItem
        Inherits BackstageViewItemBase
        Public Property ContentControl As BackstageViewClientControl
        Public Property Selected As Boolean
    End Class

    Public Class BackstageViewItemSeparator
        Inherits BackstageViewItemBase
    End Class

    Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    ''' <summary>
    ''' Covers the form below the ribbon while open: its items down the left (button items raise
    ''' ItemClick and close the view, a tab item shows its content control), a back button on top.
    ''' </summary>
    Public Class BackstageViewControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly m_Menu As New FlowLayoutPanel With {.Dock = DockStyle.Left, .Width = 160, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
        Private m_Built As Boolean
        Public Sub New()
            Visible = False
        End Sub
        Public Property Ribbon As RibbonControl
        Public Property ColorScheme As RibbonControlColorScheme
        Public Property SelectedTab As BackstageViewTabItem
        ''' <summary>
        ''' SelectedTabIndex is a plain value that selects nothing; only SelectedTab is read when
        ''' the view is built, while in DevExpress setting either one selects the tab.
        ''' </summary>
        Public Property SelectedTabIndex As Integer
        Public ReadOnly Property Items As New List(Of BackstageViewItemBase)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Opens the view, as the ribbon's application button does.</summary>
        Public Sub ShowView()
            If Not m_Built Then Build()
            Dock = DockStyle.Fill
            Visible = True
            BringToFront()
        End Sub

        Public Sub HideView()
            Visible = False
        End Sub

        Private Sub Build()
            m_Built = True
            Dim back As New Button With {.Text = "←", .Width = 150}
            AddHandler back.Click, Sub() HideView()
            m_Menu.Controls.Add(back)
            For Each item As BackstageViewItemBase In Items
                If TypeOf item Is BackstageViewItemSeparator Then
                    m_Menu.Controls.Add(New Label With {.BorderStyle = BorderStyle.Fixed3D, .Height = 2, .Width = 150})
                    Continue For
                End If
                Dim entry As BackstageViewItemBase = item
                Dim b As New Button With {.Text = item.Caption, .Width = 150}
                AddHandler b.Click, Sub() OnItemClick(entry)
                m_Menu.Controls.Add(b)
            Next
            Controls.Add(m_Menu)
            If SelectedTab IsNot Nothing Then SelectTab(SelectedTab)
        End Sub

        Private Sub OnItemClick(item As BackstageViewItemBase)
            If TypeOf item Is BackstageViewTabItem Then
                SelectTab(CType(item, BackstageViewTabItem))
            Else
                HideView()
                CType(item, BackstageViewButtonItem).PerformClick()
            End If
        End Sub

        Private Sub SelectTab(tab As BackstageViewTabItem)
            For Each item As BackstageViewItemBase In Items
                Dim other As BackstageViewTabItem = TryCast(item, BackstageViewTabItem)
                If other Is Nothing Then Continue For
                other.Selected = other Is tab
                If other.ContentControl IsNot Nothing Then other.ContentControl.Visible = other.Selected
            Next
            SelectedTab = tab
            If tab.ContentControl IsNot Nothing Then
                tab.ContentControl.Dock = DockStyle.Fill
                tab.ContentControl.BringToFront()
            End If
        End Sub
    End Class
End Namespace
