Namespace DevExpressMZLocalizer
    ''' <summary>Texts of the program's messages.</summary>
    Public Module Language
        ''' <summary>
        ''' Const values are built into calling code at compile time, so changing one means
        ''' rebuilding those callers.
        ''' </summary>
        Public Const CopyToClipboardCaption As String = "Copy to Clipboard"
        Public Const NoCodeToCopy As String = "There is no code to copy."
    End Module
End Namespace
