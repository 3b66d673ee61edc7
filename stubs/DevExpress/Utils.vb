' Stand-in for the DevExpress UI library (which no registry here serves): the shared utility,
' look-and-feel and splash-screen types, built on plain Windows Forms. Appearance and skin
' settings are plain properties that keep their values.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>Appearance of the rows of a list: even, odd and all rows.</summary>
    Public Class RowAppearances
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
    End Class

    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    ''' <summary>A list that tells when an item is added, with the AddRange the designer files call.</summary>
    Public Class ItemCollection(Of T)
        Inherits Collections.ObjectModel.Collection(Of T)
        Public Event ItemAdded(item As T)
        Public Sub AddRange(items As T())
            For Each item As T In items
                Add(item)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            RaiseEvent ItemAdded(item)
        End Sub
    End Class

    Public Class ImageCollectionStreamer
    End Class

    ''' <summary>The key names of an image collection's images, kept even where a picture is blank.</summary>
    Public Class ImageKeys
        Private ReadOnly m_Keys As New Dictionary(Of Integer, String)
        Public Sub SetKeyName(index As Integer, name As String)
            m_Keys(index) = name
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property ImageStream As ImageCollectionStreamer
        Public ReadOnly Property Images As New ImageKeys
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        ''' <summary>The skin names this stand-in knows; the skin gallery lists them.</summary>
        Public Shared ReadOnly SkinNames As String() = {"DevExpress Style", "Office 2013", "Office 2010 Blue", "Office 2010 Black", "Office 2010 Silver", "Seven Classic", "Visual Studio 2013 Light", "Black", "Blue", "Caramel", "Money Twins", "Lilian"}
        Public Property SkinName As String = "DevExpress Style"
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property EnableBonusSkins As Boolean
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class
End Namespace

Namespace DevExpress.XtraSplashScreen
    Public Class SplashScreenManager
        Inherits Component
        Public Sub New(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
        End Sub
    End Class
End Namespace
