''' <summary>
''' Holds one column definition of a table: a numeric ID, the key and null flags, and the name,
''' type, length, auto-increase, description and related-column values, which are kept as plain
''' text. _Table creates these through AddColumn. ToString turns one into a single pipe-separated
''' line that starts with &lt;column&gt;. clsProject writes that line into the project file and
''' later splits it back, field by field, into AddColumn. Values are stored as given, with no
''' checks.
''' </summary>
Public Class _Column
    Private m_ID As Int64 = -1
    Private m_PrimeryKey As Boolean = False
    Private m_AllowNullValues As Boolean = False
    Private m_AutoIncrease As String = String.Empty
    Private m_Name As String = String.Empty
    Private m_Desc As String = String.Empty
    Private m_DataType As String = String.Empty
    Private m_DataLength As String = String.Empty
    Private m_RelatedColumn As String = String.Empty
    Public Property ID As Int64
        Get
            Return m_ID
        End Get
        Set(ByVal value As Int64)
            m_ID = value
        End Set
    End Property
    Public Property PrimeryKey As Boolean
        Get
            Return m_PrimeryKey
        End Get
        Set(ByVal value As Boolean)
            m_PrimeryKey = value
        End Set
    End Property
    Public Property AllowNullValues As Boolean
        Get
            Return m_AllowNullValues
        End Get
        Set(ByVal value As Boolean)
            m_AllowNullValues = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text rather than a flag, and written into the file exactly as given.
    ''' </summary>
    Public Property AutoIncrease As String
        Get
            Return m_AutoIncrease
        End Get
        Set(ByVal value As String)
            m_AutoIncrease = value
        End Set
    End Property
    Public Property Name As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property
    Public Property Description As String
        Get
            Return m_Desc
        End Get
        Set(ByVal value As String)
            m_Desc = value
        End Set
    End Property
    Public Property DataType As String
        Get
            Return m_DataType
        End Get
        Set(ByVal value As String)
            m_DataType = value
        End Set
    End Property
    Public Property DataLength As String
        Get
            Return m_DataLength
        End Get
        Set(ByVal value As String)
            m_DataLength = value
        End Set
    End Property
    Public Property RelatedColumn As String
        Get
            Return m_RelatedColumn
        End Get
        Set(ByVal value As String)
            m_RelatedColumn = value
        End Set
    End Property
    Public Function ToString()
        ' The field order here, not the order of the properties, defines the file format: index 1
        ' is ID, then PrimeryKey, AutoIncrease, Name, DataType, DataLength, AllowNullValues,
        ' Description and RelatedColumn, matching AddColumn's parameters. No value may contain '|'
        ' or a line break, since the reader splits on them.
        Return String.Format("<column>|{0:0}|{1:False|True}|{2}|{3}|{4}|{5}|{6}|{7}|{8}", ID, PrimeryKey, AutoIncrease, Name, DataType, DataLength, AllowNullValues, Description, RelatedColumn)
    End Function
End Class
