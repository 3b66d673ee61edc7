' Generates text for simple add, edit, delete, duplicate and duplicate-search routines by filling
' templates from ScriptResources.ProjectTemplates with String.Format. Each function reads the
' table chosen in lstTables and the rows of tlColumns, where cell 0 holds a column name, cell 1
' its type name and cell 5 a flag that selects the row. CheckEdit1 decides whether add and edit
' also receive a block built by Controlling from each flagged row. The functions share no state
' beyond these controls, so they can be called in any order, and each returns a new string.
Imports DevExpress.XtraEditors

Partial Public Class frmVBNet
    Inherits XtraForm

    ''' <summary>
    ''' Builds the add routine: template slot 0 gets the table, slot 1 the parameter declarations,
    ''' slot 2 the comma-joined column names and slot 3 the optional Controlling block.
    ''' </summary>
    Public Function Create_SimpleAdd() As String

        If CheckEdit1.Checked = True Then

            Dim zPublicSubSimpleAddCode As String = ""

            Dim zParamCode As New System.Text.StringBuilder()

            ' The two leading blank lines survive the later TrimEnd, which removes only trailing
            ' whitespace, so the Controlling block starts below them.
            zParamCode.AppendLine("")
            zParamCode.AppendLine()

            ' Rows are passed to Controlling by index, so the block follows the tree order of the
            ' flagged rows.
            For i As Integer = 0 To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(5) = True Then

                    zParamCode.AppendLine(Controlling(i))

                End If

            Next

            ' Setting Capacity to zero on a new, empty list leaves it empty, and Add grows it as
            ' needed.
            Dim zInsertValuesParam2 As New ArrayList
            zInsertValuesParam2.Capacity = 0

            Dim zInsertValues2 As New ArrayList
            zInsertValues2.Capacity = 0

            For i As Integer = 0 To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(5) = True Then

                    ' Only the exact spellings String, string and DateTime get the mapped type in
                    ' single quotes: a column Name of type String yields Name As 'T', where T is
                    ' what ReturnType gives for "String"; other types appear unquoted.
                    If tlColumns.Nodes(i).GetValue(1) = "String" Or tlColumns.Nodes(i).GetValue(1) = "string" Or tlColumns.Nodes(i).GetValue(1) = "DateTime" Then
                        zInsertValuesParam2.Add(String.Format("{0} As '{1}'", tlColumns.Nodes(i).GetValue(0), ReturnType(tlColumns.Nodes(i).GetValue(1))))
                    Else
                        zInsertValuesParam2.Add(String.Format("{0} As {1}", tlColumns.Nodes(i).GetValue(0), ReturnType(tlColumns.Nodes(i).GetValue(1))))

                    End If

                End If

            Next

            For i As Integer = 0 To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(5) = True Then
                    zInsertValues2.Add(tlColumns.Nodes(i).GetValue(0))
                End If
            Next

            ' With no flagged rows, both joins give empty strings and the two blank lines trim
            ' away, so slot 3 holds just one newline.
            zPublicSubSimpleAddCode = String.Format(ScriptResources.ProjectTemplates.PublicSubSimpleSave, lstTables.SelectedItem, Join(zInsertValuesParam2.ToArray, ", "), (Join(zInsertValues2.ToArray, ", ")).Trim, vbNewLine & zParamCode.ToString.TrimEnd & "")

            Return zPublicSubSimpleAddCode
        Else
            ' Without the check box, parameter declarations are made for every row, while the
            ' value list in slot 2 still takes only flagged rows, and slot 3 is empty.
            Dim zPublicSubSimpleAddCode As String = ""

            Dim zInsertValuesParam2 As New ArrayList
            zInsertValuesParam2.Capacity = 0

            Dim zInsertValues2 As New ArrayList
            zInsertValues2.Capacity = 0

            For i As Integer = 0 To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(1) = "String" Or tlColumns.Nodes(i).GetValue(1) = "string" Or tlColumns.Nodes(i).GetValue(1) = "DateTime" Then
                    zInsertValuesParam2.Add(String.Format("{0} As '{1}'", tlColumns.Nodes(i).GetValue(0), ReturnType(tlColumns.Nodes(i).GetValue(1))))
                Else
                    zInsertValuesParam2.Add(String.Format("{0} As {1}", tlColumns.Nodes(i).GetValue(0), ReturnType(tlColumns.Nodes(i).GetValue(1))))

                End If

            Next

            For i As Integer = 0 To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(5) = True Then
                    zInsertValues2.Add(tlColumns.Nodes(i).GetValue(0))
                End If
            Next

            zPublicSubSimpleAddCode = String.Format(ScriptResources.ProjectTemplates.PublicSubSimpleSave, lstTables.SelectedItem, Join(zInsertValuesParam2.ToArray, ", "), Join(zInsertValues2.ToArray, ", "), "")

            Return zPublicSubSimpleAddCode
        End If

    End Function

    ''' <summary>
    ''' Builds the edit routine: slot 2 receives the Set assignments and slot 3 the Update header,
    ''' followed by the Controlling block when CheckEdit1 is checked.
    ''' </summary>
    Public Function Create_SimpleEdit() As String

        If CheckEdit1.Checked = True Then

            Dim zPublicSubSimpleEditCode As String = ""

            Dim zParamCode As New System.Text.StringBuilder()

            zParamCode.AppendLine("")
            zParamCode.AppendLine()

            For i As Integer = 0 To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(5) = True Then

                    zParamCode.AppendLine(Controlling(i))

                End If

            Next

            Dim zInsertValuesParam2 As New ArrayList
            zInsertValuesParam2.Capacity = 0

            Dim zInsertValues2 As New ArrayList
            zInsertValues2.Capacity = 0

            For i As Integer = 0 To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(5) = True Then

                    If tlColumns.Nodes(i).GetValue(1) = "String" Or tlColumns.Nodes(i).GetValue(1) = "string" Or tlColumns.Nodes(i).GetValue(1) = "DateTime" Then
                        zInsertValuesParam2.Add(String.Format("{0} As '{1}'", tlColumns.Nodes(i).GetValue(0), ReturnType(tlColumns.Nodes(i).GetValue(1))))
                    Else
                        zInsertValuesParam2.Add(String.Format("{0} As {1}", tlColumns.Nodes(i).GetValue(0), ReturnType(tlColumns.Nodes(i).GetValue(1))))

                    End If

                End If

            Next

            ' The header carries the table name and its own newline, and it reaches the template
            ' only through slot 3.
            Dim zUpdateStr As String = "Update " & lstTables.SelectedItem & " Set" & vbNewLine

            ' Starting at index 1 leaves row 0 out of the Set list even when it is flagged.
            Dim zWhereInt As Integer = 1 'first column

            For i As Integer = zWhereInt To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(5) = True Then
                    ' Each assignment after the first is prefixed with a comma and newline, and
                    ' the list is then joined with vbNewLine: flagged rows Name and Age give
                    ' "[Name] = @Name", a newline, ", ", a newline, "[Age] = @Age". The table
                    ' passed as placeholder 0 is not used by this format, and IIf evaluates both
                    ' branches, which matters nothing here since both are constants.
                    zInsertValues2.Add(IIf(zInsertValues2.Count > 0, ", " & vbNewLine, "") & String.Format("[{1}] = @{1}", lstTables.SelectedItem, tlColumns.Nodes(i).GetValue(0)))
                End If
            Next

            ' Slot 3 starts and ends with a newline, wrapping the header and the trimmed
            ' Controlling block.
            zPublicSubSimpleEditCode = String.Format(ScriptResources.ProjectTemplates.PublicSubSimpleEdit, lstTables.SelectedItem, Join(zInsertValuesParam2.ToArray, ", "), Join(zInsertValues2.ToArray, vbNewLine), vbNewLine & zUpdateStr & vbNewLine & zParamCode.ToString.TrimEnd & vbNewLine)

            Return zPublicSubSimpleEditCode
        Else
            Dim zPublicSubSimpleEditCode As String = ""

            Dim zInsertValuesParam2 As New ArrayList
            zInsertValuesParam2.Capacity = 0

            Dim zInsertValues2 As New ArrayList
            zInsertValues2.Capacity = 0

            For i As Integer = 0 To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(5) = True Then

                    If tlColumns.Nodes(i).GetValue(1) = "String" Or tlColumns.Nodes(i).GetValue(1) = "string" Or tlColumns.Nodes(i).GetValue(1) = "DateTime" Then
                        zInsertValuesParam2.Add(String.Format("{0} As '{1}'", tlColumns.Nodes(i).GetValue(0), ReturnType(tlColumns.Nodes(i).GetValue(1))))
                    Else
                        zInsertValuesParam2.Add(String.Format("{0} As {1}", tlColumns.Nodes(i).GetValue(0), ReturnType(tlColumns.Nodes(i).GetValue(1))))

                    End If

                End If

            Next

            Dim zUpdateStr As String = "Update " & lstTables.SelectedItem & " Set" & vbNewLine

            ' As in the checked branch, row 0 is skipped when building the Set list.
            Dim zWhereInt As Integer = 1 'first column

            For i As Integer = zWhereInt To tlColumns.Nodes.Count - 1
                If tlColumns.Nodes(i).GetValue(5) = True Then

                    zInsertValues2.Add(IIf(zInsertValues2.Count > 0, ", " & vbNewLine, "") & String.Format("[{1}] = @{1}", lstTables.SelectedItem, tlColumns.Nodes(i).GetValue(0)))

                End If
            Next

            ' Slot 3 gets only the header here, so no Controlling block appears in the edit
            ' routine.
            zPublicSubSimpleEditCode = String.Format(ScriptResources.ProjectTemplates.PublicSubSimpleEdit, lstTables.SelectedItem, Join(zInsertValuesParam2.ToArray, ", "), Join(zInsertValues2.ToArray, vbNewLine), vbNewLine & zUpdateStr)

            Return zPublicSubSimpleEditCode
        End If
    End Function

    Public Function Create_SimpleDelete() As String
        Dim zPublicSubSimpleDeleteCode As String = ""

        zPublicSubSimpleDeleteCode = String.Format(ScriptResources.ProjectTemplates.PublicSubSimpleDelete, lstTables.SelectedItem, "@ID")

        Return zPublicSubSimpleDeleteCode
    End Function

    ''' <summary>
    ''' Fills the duplicate template with the table and the name of the first flagged row only;
    ''' later flagged rows are ignored.
    ''' </summary>
    Public Function Create_SimpleDuplicate() As String
        Dim zPublicFunctionSimpleDuplicateCode As String = ""

        For i As Integer = 0 To tlColumns.Nodes.Count - 1
            If tlColumns.Nodes(i).GetValue(5) = True Then
                zPublicFunctionSimpleDuplicateCode = String.Format(ScriptResources.ProjectTemplates.PublicSubSimpleDuplicate, lstTables.SelectedItem, tlColumns.Nodes(i).GetValue(0))

                ' Jumping to label 2 leaves the loop at the first match and skips the Return
                ' Nothing below.
                GoTo 2
            End If
        Next

        ' Reached only when no row is flagged or the tree is empty, so callers receive Nothing
        ' rather than an empty string.
        Return Nothing
2:
        Return zPublicFunctionSimpleDuplicateCode
    End Function

    ''' <summary>
    ''' Uses the same first-flagged-row search as Create_SimpleDuplicate, but fills the
    ''' duplicate-search template.
    ''' </summary>
    Public Function Create_FindDuplicate() As String
        Dim zPublicFunctionFindDuplicateCode As String = ""

        For i As Integer = 0 To tlColumns.Nodes.Count - 1
            If tlColumns.Nodes(i).GetValue(5) = True Then
                zPublicFunctionFindDuplicateCode = String.Format(ScriptResources.ProjectTemplates.PublicSubFindDuplicates, lstTables.SelectedItem, tlColumns.Nodes(i).GetValue(0))

                GoTo 2
            End If
        Next

        ' As above, Nothing signals that no row was flagged.
        Return Nothing
2:
        Return zPublicFunctionFindDuplicateCode
    End Function

End Class
