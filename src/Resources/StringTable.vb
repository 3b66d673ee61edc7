' The program's table of hidden strings. The table's text is not part of this source: every id
' gives back no text (an empty string).
Namespace Global.Resources
    Public NotInheritable Class StringTable
        Public Shared Function GetString(id As Integer) As String
            Return String.Empty
        End Function
    End Class
End Namespace
