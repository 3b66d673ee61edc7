''' <summary>
''' Files beside the executable that the start reads, and the address a new registration record
''' holds until a registration succeeds.
''' </summary>
Public Module gConstants
    Public Const SkinFilePath As String = "\skin.ini"
    Public Const DefaultSkinName As String = "Office 2013"
    Public Const RegisterEmailFilePath As String = "\registration.ini"
    Public Const SharedEmailAddress As String = "shared@registration.example"
End Module

''' <summary>The folder of the report layouts beside the executable.</summary>
Public Module gPath
    Public Const ReportPath As String = "\Reports\"
End Module
