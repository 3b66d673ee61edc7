''' <summary>
''' Groups a table's name, description and identity-column text with its list of _Column objects.
''' AddColumn builds columns and appends them in file order. ToString renders the table as a
''' &lt;table&gt; header line followed by one line per column, which is the block clsProject saves
''' and parses back.
''' </summary>
Public Class _Table
    Private m_TableName As String = ""
    Private m_Desc As String = ""
    Private m_IdentityColumn As String = ""
    Private m_Columns As New List(Of _Column)
    Public Property Name As String
        Get
            Return m_TableName
        End Get
        Set(ByVal value As String)
            m_TableName = value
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
    Public Property IdentityColumn As String
        Get
            Return m_IdentityColumn
        End Get
        Set(ByVal value As String)
            m_IdentityColumn = value
        End Set
    End Property
    Public Property Columns As List(Of _Column)
        Get
            Return m_Columns
        End Get
        Set(ByVal value As List(Of _Column))
            m_Columns = value
        End Set
    End Property
    ''' <summary>
    ''' Parameters follow the field order of a &lt;column&gt; line, so the project reader can pass
    ''' the parsed fields straight through.
    ''' </summary>
    Public Sub AddColumn(ByVal id As Int64, ByVal pk As Boolean, ByVal ai As String, ByVal name As String, ByVal datatype As String, ByVal datalength As String, ByVal null As Boolean, ByVal Desc As String, ByVal Relation As String)
        Dim objColumn As New _Column
        With objColumn
            .ID = id
            .PrimeryKey = pk
            .AutoIncrease = ai
            .Name = name
            .DataType = datatype
            .DataLength = datalength
            .AllowNullValues = null
            .Description = Desc
            .RelatedColumn = Relation
        End With
        m_Columns.Add(objColumn)
    End Sub
    Public Function ToString()
        ' A table named Shop with description Sales, identity Id and no columns gives
        ' "<table>|Shop|Sales|Id" followed by a trailing line break.
        Return String.Format("<table>|{0}|{1}|{2}|{3}{4}", Name, Description, IdentityColumn, vbCrLf, Columns_ToString())
    End Function
    Public Function Columns_ToString() As String
        Dim arr As New ArrayList
        arr.Capacity = 0
        For i As Int32 = 0 To m_Columns.Count - 1
            arr.Add(m_Columns(i).ToString)
        Next
        ' vbNewLine is the same CR LF pair used before the first column; with no columns, Join
        ' returns an empty string.
        Return Join(arr.ToArray, vbNewLine)
    End Function
    Public ReadOnly Property HasPrimeryKey As Boolean
        Get
            ' Returns at the first key column; a table with no columns has no key.
            For i As Int32 = 0 To m_Columns.Count - 1
                If m_Columns(i).PrimeryKey = True Then Return True
            Next
            Return False
        End Get
    End Property
End Class
