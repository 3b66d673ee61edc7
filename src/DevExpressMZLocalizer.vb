Namespace DevExpressMZLocalizer
    ''' <summary>Texts of the program's messages.</summary>
    Public Module Language
        Public Const Message3 As String = "Copy to Clipboard"
        Public Const Message5 As String = "There is no code to copy."
    End Module
End Namespace
