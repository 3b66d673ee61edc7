' Stand-in for the DevExpress UI library (which no registry here serves): the layout control.
' The designer files already place every control at its spot, so the layout items only keep
' their settings; the layout control draws each visible item caption beside its control.
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Text As String = ""
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Locations
        Public Property AllowHotTrack As Boolean
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property GroupBordersVisible As Boolean = True
        Public Property Padding As Utils.Padding
        Public Property Spacing As Utils.Padding
        Public ReadOnly Property Items As New List(Of BaseLayoutItem)
    End Class

    Public Class OptionsPrintBase
        Public ReadOnly Property AppearanceGroupCaption As New AppearanceObject
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Object
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Public Property Root As LayoutControlGroup
        Public ReadOnly Property OptionsPrint As New OptionsPrintBase
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Root IsNot Nothing Then DrawCaptions(e.Graphics, Root)
        End Sub

        Private Sub DrawCaptions(g As Graphics, group As LayoutControlGroup)
            For Each item As BaseLayoutItem In group.Items
                ' Group captions are never drawn, even with GroupBordersVisible set, while
                ' DevExpress shows a bordered group's Text in its border.
                If TypeOf item Is LayoutControlGroup Then
                    DrawCaptions(g, CType(item, LayoutControlGroup))
                    Continue For
                End If
                Dim ci As LayoutControlItem = TryCast(item, LayoutControlItem)
                If ci Is Nothing OrElse ci.Control Is Nothing OrElse Not ci.TextVisible OrElse ci.TextSize.Width = 0 Then Continue For
                Dim c As Control = ci.Control
                Dim at As Point
                ' Only Top is honoured: every other TextLocation puts the caption left of the
                ' control, whereas DevExpress puts a Right or Bottom caption on that side.
                If ci.TextLocation = Locations.Top Then
                    at = New Point(c.Left, c.Top - ci.TextSize.Height - 3)
                Else
                    at = New Point(c.Left - ci.TextSize.Width - 5, c.Top + 3)
                End If
                TextRenderer.DrawText(g, ci.Text, Font, at, ForeColor)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraLayout.Utils
    Public Class Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class
End Namespace
