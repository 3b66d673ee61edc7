Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public Class clsProject
    'Private Vars:
    Private m_ProjectTitle As String = String.Empty
    Private m_DataBaseName As String = String.Empty
    Private m_strSaveTo As String = String.Empty
    Private m_tDesc As String = String.Empty
    Private m_strSlnPath As String = String.Empty
    ''' <summary>
    ''' Created in the parameterless constructor, which every other constructor calls first;
    ''' AddTable and OpenProject append to this list.
    ''' </summary>
    Private m_Tables As List(Of _Table)

    'Tables
    Public Sub AddTable(ByVal name As String, ByVal desc As String, ByVal identity As String)
        Dim tbl As New _Table
        tbl.Name = name
        tbl.Description = desc
        tbl.IdentityColumn = identity
        m_Tables.Add(tbl)
    End Sub
    Public Sub New()
        m_Tables = New List(Of _Table)
        m_Tables.Capacity = 0
        m_strSaveTo = String.Empty
        m_ProjectTitle = String.Empty
        m_DataBaseName = String.Empty
        m_strSlnPath = String.Empty
    End Sub
    ''' <summary>Opens the project file at this path.</summary>
    Public Sub New(ByVal fileName As String)
        ' Runs the base constructor first so the table list exists before OpenProject adds to it.
        Me.New()
        m_strSaveTo = fileName
        OpenProject()
    End Sub
    ''' <summary>
    ''' Makes a new project: the folder, and in it the project file named after the title.
    ''' </summary>
    Public Sub New(ByVal folder As String, ByVal title As String, ByVal database As String, ByVal desc As String, ByVal slnPath As String)
        Me.New()
        ' Backslashes become the platform's separator, and the result is made absolute against the
        ' current folder, so input such as work\shop resolves under the current folder.
        Dim projectFolder As String = IO.Path.GetFullPath(folder.Replace("\"c, IO.Path.DirectorySeparatorChar))
        CreateDirectory(projectFolder)
        m_ProjectTitle = title
        m_DataBaseName = database
        m_tDesc = desc
        m_strSlnPath = slnPath
        ' Folder C:\Work with title Shop gives C:\Work\Shop.mzdb; the title is used as the file
        ' name exactly as given.
        m_strSaveTo = IO.Path.Combine(projectFolder, title & ".mzdb")
        ' Writes the file at once; if the file already exists, SaveProject first copies it to a
        ' time-stamped backup.
        SaveProject()
    End Sub

    'Methods:
    Public Sub OpenProject()
        'Pccess Bar:
        frmMain.beiProgressAction.Visibility = BarItemVisibility.Always

        Dim strPrj As String = ReadAllText(m_strSaveTo)

        'Split
        Dim tmp As String() = strPrj.Split(vbCrLf)
        'Details:
        Dim tpl As String() = tmp(0).Trim.Split("=")
        ' Each header line is trimmed and split on '='. Element 1 is the text up to the next '=',
        ' so a value that contains '=' is cut short. A file with fewer than four lines, or a
        ' header line without '=', throws.
        ProjectTitle = tpl(1).Trim
        Dim tpl1 As String() = tmp(1).Trim.Split("=")
        m_DataBaseName = tpl1(1).Trim
        Dim tpl2 As String() = tmp(2).Trim.Split("=")
        m_tDesc = tpl2(1).Trim
        '#
        Dim tpl3 As String() = tmp(3).Trim.Split("=")
        m_strSlnPath = tpl3(1).Trim

        'Check Data
        For i As Int32 = 4 To tmp.Length - 1
            frmMain.beiProgressAction.Caption = "در حال بارگذاری مشخصات صحنه ها..."
            frmMain.beiProgressAction.EditValue = (i / (tmp.Length - 1)) * 100
            ' Tables are appended to those already held, so calling OpenProject twice on one
            ' instance duplicates them.
            If tmp(i).Trim.StartsWith("<table>") Then 'Tables
                Dim tbl = tmp(i).Split("|")
                AddTable(tbl(1).Trim, tbl(2).Trim, tbl(3).Trim)
            ElseIf tmp(i).Trim.StartsWith("<column>") Then 'Columns
                ' Removing the tag leaves whatever came before the first '|' at index 0, so the
                ' fields start at index 1 in ToString's order. Each column joins the last table
                ' read, so a column line that comes before any table throws.
                Dim column = tmp(i).Replace("<column>", "").Split("|")
                Me.m_Tables.Item(m_Tables.Count - 1).AddColumn(CLng(column(1).Trim), CBool(column(2)), column(3).Trim, column(4).Trim, column(5).Trim, column(6).Trim, CBool(column(7).Trim), column(8).Trim, column(9).Trim)
            End If
        Next i
        'Notice:
        frmMain.tlScheme.Nodes.Clear()
        ' The tree is cleared and disabled while it is rebuilt from the loaded tables.
        frmMain.tlScheme.Enabled = False
        For i As Int32 = 0 To m_Tables.Count - 1
            Project.SchemeTreeHelper.AddSchemeNode(m_Tables(i).Name, m_Tables(i).Description, m_Tables(i).IdentityColumn)
            ' Each table's node is made the focused node before its column nodes are added.
            frmMain.tlScheme.FocusedNode = frmMain.tlScheme.Nodes.LastNode
            frmMain.beiProgressAction.Caption = "نصب ساختار فایل برنامه..."
            ' Math.Max keeps the divisor at least 1: a single table shows 0, and five tables reach
            ' 100 at index 4.
            frmMain.beiProgressAction.EditValue = (i / Math.Max(m_Tables.Count - 1, 1)) * 100
            For c As Int32 = 0 To m_Tables(i).Columns.Count - 1
                Dim s As _Column = m_Tables(i).Columns(c)
                ' Lets the form process pending messages so the progress bar repaints during long
                ' loads.
                Application.DoEvents()
                Project.SchemeTreeHelper.AddChildNode(s.PrimeryKey, s.AutoIncrease, s.Name, s.DataType, s.DataLength, s.AllowNullValues, s.Description, s.RelatedColumn)
            Next
        Next
        frmMain.tlScheme.Enabled = True
        frmMain.beiProgressAction.Visibility = BarItemVisibility.Never
    End Sub
    Public Sub SaveProject()
        Dim arr As New ArrayList
        arr.Capacity = 0
        For i As Int32 = 0 To m_Tables.Count - 1
            arr.Add(m_Tables(i).ToString)
        Next
        Dim str As String = Join(arr.ToArray, vbCrLf)
        If Me.Tables.Count = 0 Then str = ""
        ' The template receives the title, database name, description, solution path and table
        ' text as placeholders 0 to 4. SaveProjectAs and CheckProjectState build the same string,
        ' so the three must stay in step.
        Dim strContent As String = String.Format(ScriptResources.ProjectTemplates.ProjectFile, ProjectTitle.Trim, DataBaseName.Trim, m_tDesc.Trim, m_strSlnPath, str.Trim)
        'FileExists:
        If FileExists(Me.m_strSaveTo) Then
            ' Before overwriting, the old file is copied next to it under a name of the pattern
            ' yyyy.MM.dd @@ hh.mm.ss followed by .mzdb; an existing backup with that name is
            ' overwritten.
            CopyFile(Me.m_strSaveTo, Me.m_strSaveTo.Replace(My.Computer.FileSystem.GetName(Me.m_strSaveTo), Now.ToString("yyyy.MM.dd @@ hh.mm.ss") & ".mzdb"), True)
            WriteAllText(m_strSaveTo, strContent, False)
        Else
            WriteAllText(m_strSaveTo, strContent, False)
        End If
    End Sub
    Public Sub SaveProjectAs()
        Dim arr As New ArrayList
        arr.Capacity = 0
        For i As Int32 = 0 To m_Tables.Count - 1
            arr.Add(m_Tables(i).ToString)
        Next
        Dim str As String = Join(arr.ToArray, vbCrLf)
        If Me.Tables.Count = 0 Then str = ""
        Dim strContent As String = String.Format(ScriptResources.ProjectTemplates.ProjectFile, ProjectTitle.Trim, DataBaseName.Trim, m_tDesc.Trim, m_strSlnPath, str.Trim)

        Dim sf As New SaveFileDialog
        With sf
            .Filter = ProjectFileText.ProjectFileFilter
            .Title = "نام فایل را برای ذخیره سازی ساختار پایگاه داده وارد کنید"
            ' Cancelling writes nothing and keeps the old path. On OK, the new path becomes the
            ' save target, and no backup copy is made.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                WriteAllText(.FileName, strContent, False)
                m_strSaveTo = .FileName
            End If
        End With
    End Sub
    Public Function CheckProjectState() As Boolean
        ' With no file path there is nothing to compare, so the project counts as unchanged.
        If m_strSaveTo = "" Then Return True
        Dim cPrj As Boolean = False
        'Colct Data
        Dim arr As New ArrayList
        arr.Capacity = 0
        For i As Int32 = 0 To m_Tables.Count - 1
            arr.Add(m_Tables(i).ToString)
        Next
        Dim str As String = String.Empty
        If Me.m_Tables.Count > 0 Then
            str = Join(arr.ToArray, vbCrLf)
        Else
            str = ""
        End If
        Dim strContent As String = String.Format(ScriptResources.ProjectTemplates.ProjectFile, ProjectTitle.Trim, DataBaseName.Trim, m_tDesc.Trim, m_strSlnPath, str.Trim)
        'Check State
        Dim strRead As String = ReadAllText(m_strSaveTo)
        'Ckheck Same Data
        If strRead.Trim <> strContent.Trim Then
            ' Both texts are trimmed before comparing; a column added since the last save makes
            ' them differ, so the result is False.
            cPrj = False
        Else
            cPrj = True
        End If
        Return cPrj
    End Function
    'Properties:
    Public Property ProjectTitle As String
        Get
            Return m_ProjectTitle
        End Get
        Set(ByVal value As String)
            m_ProjectTitle = value
        End Set
    End Property
    Public Property DataBaseName As String
        Get
            Return m_DataBaseName
        End Get
        Set(ByVal value As String)
            m_DataBaseName = value
        End Set
    End Property
    Public Property SaveTo As String
        Get
            Return m_strSaveTo
        End Get
        Set(ByVal value As String)
            m_strSaveTo = value
        End Set
    End Property
    Public Property Description As String
        Get
            Return m_tDesc
        End Get
        Set(ByVal value As String)
            m_tDesc = value
        End Set
    End Property
    Public Property SolutionPath As String
        Get
            Return m_strSlnPath
        End Get
        Set(ByVal value As String)
            m_strSlnPath = value
        End Set
    End Property
    Public Property Tables As List(Of _Table)
        Get
            Return m_Tables
        End Get
        Set(ByVal value As List(Of _Table))
            m_Tables = value
        End Set
    End Property
End Class
