' Dialog for adding tables to the scheme tree through SchemeTreeHelper. OK rejects a name that is
' blank or already used by a project table, then either appends the table or inserts it at the
' InsertAt position. The form stays open for further entries unless chkCloseAfter is checked.
Imports DevExpress.XtraEditors
Imports Project

Public Class frmNewTable

    ''' <summary>
    ''' -1 means append at the end; any other value is the position for the next insert.
    ''' </summary>
    Private _insertAt As Long = -1

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        ' The name is trimmed first, so names differing only by surrounding spaces are duplicates.
        txtTableName.Text = txtTableName.Text.Trim
        For i As Integer = 0 To SchemeTreeHelper.Project.Tables.Count - 1
            If txtTableName.Text = SchemeTreeHelper.Project.Tables(i).Name Then
                XtraMessageBox.Show("There is already a table with the name specified", "Table name error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

        If txtTableName.Text.Trim <> "" Then
            If _insertAt = -1 Then
                SchemeTreeHelper.AddSchemeNode(txtTableName.Text, txtDescription.Text, "")
            Else
                SchemeTreeHelper.AddSchemeNodeAt(txtTableName.Text, txtDescription.Text, _insertAt, "")
                ' Advancing keeps successive tables in entry order: with InsertAt 3, the first
                ' goes to 3 and the next to 4.
                _insertAt += 1
            End If

            ' Clearing both boxes readies the dialog for another table.
            txtTableName.Text = ""
            txtDescription.Text = ""

            If chkCloseAfter.Checked Then
                Me.Close()
            End If
        Else
            XtraMessageBox.Show("Please enter a table name", "Table name error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' Focus returns to the name box for the next entry, including after the blank-name
        ' message.
        txtTableName.Focus()

    End Sub

    Public Property InsertAt As Long
        Get
            Return _insertAt
        End Get
        Set(value As Long)
            _insertAt = value
        End Set
    End Property

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
