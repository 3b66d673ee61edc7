Imports DevExpress.XtraEditors, DevExpress.XtraBars
Imports System.IO, System.Xml, System.Xml.XPath
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class frmVBNet
    Inherits XtraForm

    ''' <summary>
    ''' The argument must equal one of the listed names exactly, so "nvarchar(50)" or a padded name
    ''' matches nothing and falls through to Case Else.
    ''' </summary>
    Public Function ReturnType(ByVal t As String) As String
        Select Case t
            Case "varbinary"
                Return "Byte()"
            Case "bit"
                Return "Boolean"
            Case "bigint"
                Return "Int64"
            Case "int"
                Return "Int32"
            Case "decimal"
                Return "Decimal"
            Case "money"
                Return "Decimal"
            Case "smallmoney"
                Return "Decimal"
            Case "float"
                Return "Double"
            Case "real"
                Return "Single"
            Case "smallint"
                Return "Int16"
            Case "numeric"
                Return "Decimal"
            ' Both timestamp and sql_variant give the general Object type.
            Case "timestamp"
                Return "Object"
            Case "sql_variant"
                Return "Object"
            Case "datetime"
                Return "Date"
            Case "datetime2"
                Return "Date"
            Case "smalldatetime"
                Return "Date"
            Case "datetimeoffset"
                Return "DateTimeOffset"
            Case "char"
                Return "String"
            Case "nchar"
                Return "String"
            Case "varchar"
                Return "String"
            Case "nvarchar"
                Return "String"
            Case "ntext"
                Return "String"
            Case "text"
                Return "String"
            Case "xml"
                Return "String"
            ' uniqueidentifier and time are both given as String.
            Case "uniqueidentifier"
                Return "String"
            Case "time"
                Return "String"
            Case "tinyint"
                Return "Byte"
            Case "image"
                Return "Byte()"
            Case "binary"
                Return "Byte()"
            Case "geography"
                Return "Byte()"
            ' Any unlisted name, or Nothing, returns an empty string rather than raising an error,
            ' so callers must check for it.
            Case Else
                Return String.Empty
        End Select
    End Function

End Class
