' Gathers the text of the code tree's nodes into the transactions editor, then lets the user copy
' that text to the clipboard or save it to a file.
Imports System.Text
Imports DevExpress.XtraEditors

Partial Public Class frmVBNet
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub RefreshTreeList(sender As Object, e As EventArgs) Handles tlCodes.Click
        ' Passes Nothing as the event args, so a click re-runs the focus handler for whichever
        ' node is current.
        OnCodeNodeFocused(tlCodes, Nothing)
    End Sub

    Private Sub ShowNodeValues(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim sb As New StringBuilder
        For i As Integer = 0 To tlCodes.Nodes.Count - 1
            ' Takes column 1 of each node and adds a blank line after it as a separator.
            sb.AppendLine(CStr(tlCodes.Nodes(i).GetValue(1)))
            sb.AppendLine()
        Next
        fctbTransactions.Text = sb.ToString
    End Sub

    Private Sub CopyTextToClipboard(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        ' Text that is empty or only whitespace leaves the clipboard as it was.
        If Not fctbTransactions.Text.Trim = String.Empty Then
            Clipboard.SetText(fctbTransactions.Text)
        End If
    End Sub

    Private Sub SaveTextToFile(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Dim ofdTestCode As New SaveFileDialog
        With ofdTestCode
            .Filter = "VB.Net Code|*.VB|All Files|*.*"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' False overwrites an existing file instead of appending to it; the text is saved
                ' as UTF-16.
                FileIO.FileSystem.WriteAllText(.FileName, fctbTransactions.Text, False, Encoding.Unicode)
            End If
        End With
    End Sub
End Class
