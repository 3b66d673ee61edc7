''' <summary>Asks the user for one line of text.</summary>
Public Class frmInput
    ''' <summary>The text the user typed.</summary>
    Public ReadOnly Property Answer As String
        Get
            Return txtAnswer.Text
        End Get
    End Property

    Public Overloads Function ShowDialog(caption As String, prompt As String, defaultAnswer As String) As DialogResult
        Me.Text = caption
        lblPrompt.Text = prompt
        txtAnswer.Text = defaultAnswer
        Return Me.ShowDialog()
    End Function
End Class
