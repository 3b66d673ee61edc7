''' <summary>Texts of opening a project.</summary>
Public Module CompilerText
    Public Const str4752 As String = "The current project has unsaved changes. Do you want to save them first?"
    Public Const str4753 As String = "Save Project"
    Public Const str4754 As String = "DataBase Schema (*.mzdb)|*.mzdb"
    ''' <summary>Put before the project path in the status bar; OpenProjectFolder strips it off.</summary>
    Public Const str4755 As String = "   ||  Project  >> "
End Module
