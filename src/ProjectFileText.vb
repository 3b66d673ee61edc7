''' <summary>Texts of opening and saving a project file.</summary>
Public Module ProjectFileText
    Public Const SaveChangesQuestion As String = "The current project has unsaved changes. Do you want to save them first?"
    Public Const SaveProjectTitle As String = "Save Project"
    Public Const ProjectFileFilter As String = "DataBase Schema (*.mzdb)|*.mzdb"
    ''' <summary>Put before the project path in the status bar; OpenProjectFolder strips it off.</summary>
    Public Const ProjectPathPrefix As String = "   ||  Project  >> "
End Module
