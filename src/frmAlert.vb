Imports System.Text.RegularExpressions

''' <summary>Shows a message that carries simple HTML (line breaks, links) as readable text.</summary>
Public Class frmAlert
    Public Shared Sub ShowMessage(html As String)
        Dim text As String = Regex.Replace(html, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase)
        ' A link shows its text followed by its address.
        text = Regex.Replace(text, "<a\s[^>]*href\s*=\s*['""]([^'""]*)['""][^>]*>(.*?)</a>", "$2 ($1)", RegexOptions.IgnoreCase)
        text = Regex.Replace(text, "<[^>]+>", "")
        Using alert As New frmAlert
            alert.lblMessage.Text = System.Net.WebUtility.HtmlDecode(text)
            alert.ShowDialog()
        End Using
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
