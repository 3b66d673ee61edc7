''' <summary>The splash manager's "please wait" form.</summary>
Public Class WaitForm1
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Please wait...", .Location = New Point(20, 20)})
        Me.ClientSize = New Size(200, 60)
        ' Without a border the form has no title bar or close box, so the user cannot move it or
        ' close it.
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub
End Class
