Imports System.Text
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports Resources

Partial Public Class frmVBNet
    Inherits XtraForm

    ''' <summary>
    ''' Builds the generated source for the top-level node at index id of tlColumns and returns it
    ''' as a String, or Nothing when the editor type in cell 1 is not handled. With no As clause the
    ''' result is typed Object, so callers must handle Nothing as well as text. An id outside
    ''' tlColumns.Nodes fails on the first read, before any text is built.
    ''' </summary>
    Function Controlling(id As Integer)
        ' Cells 7 and 8 are read once here because the branches up to the 10088 case splice them
        ' in. The branches that test cell 3 use cell 2 instead and ignore these two locals. If a
        ' cell holds Nothing, the & concatenations below add no text for it.
        Dim columnType As String = tlColumns.Nodes(id).GetValue(7)
        ' Cell 8 is read before the Select Case, like cell 7 above it, so it is read for every
        ' node. That includes nodes whose case returns Nothing and nodes whose case uses cell 2
        ' instead. The value is converted implicitly from Object to String, so a non-text value is
        ' stored as its String form.
        Dim columnValue As String = tlColumns.Nodes(id).GetValue(8)
        ' Select Case runs the first Case whose string equals cell 1, so Case order matters only
        ' if two table entries are equal. A value that matches no Case reaches End Function and
        ' returns Nothing, the same result as the explicit Return Nothing branches.
        Select Case tlColumns.Nodes(id).GetValue(1)
            ' Each Case expression calls StringTable.GetString when it is reached. Select Case
            ' tries the Cases top to bottom and stops at the first match, so a type near the end
            ' of the list costs every earlier lookup first.
            Case StringTable.GetString(9828)
                ' Each text-producing branch makes its own StringBuilder. Nothing is kept between
                ' calls, so repeated calls for the same unchanged node return equal text.
                Dim code = New StringBuilder()
                ' This branch alone starts its first line with entry 24896. The branches that
                ' follow start with 25236, so keep that difference if the branches are ever merged
                ' into a shared helper.
                code.AppendLine(StringTable.GetString(24896) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                ' The second line pairs cell 4 with columnType and columnValue once more. The
                ' output of this case therefore depends on cells 0, 4, 7 and 8 and on no other
                ' cell.
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                ' Every text-producing branch ends with the same two fixed entries, 25174 and
                ' 24084, so a change to them has to be repeated in each branch. AppendLine adds
                ' Environment.NewLine, so every returned string ends with a line break.
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                ' The result is always four lines. For a node whose cell 0 holds X, the first line
                ' contains X twice: once after the opening entry and once after entry 24932. Cell
                ' 4 appears only on the second line.
                Return code.ToString()
            ' This case differs from the one above only in the opening entry of its first line.
            ' Every other piece, and the order of the cells spliced in, is the same.
            Case StringTable.GetString(9846)
                Dim code = New StringBuilder()
                ' Cell 0 is read twice here and not cached. If the node were edited between the
                ' two reads, the line could hold two different names, so callers should not change
                ' the tree while this runs.
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' This case and the cases through 9952 build text identical to the 9846 case. The
            ' matched cell 1 value is never written into the output, so for these types the result
            ' depends only on cells 0, 4, 7 and 8.
            Case StringTable.GetString(9866)
                Dim code = New StringBuilder()
                ' Same first line as the 9846 case. The separators 24922, 24932, 24944 and 24954
                ' appear in this order in every branch that uses the first separator set.
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Same output as the 9846 case for the same node cells; only the cell 1 entry that
            ' selects it differs.
            Case StringTable.GetString(9876)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Same output as the 9846 case for the same node cells.
            Case StringTable.GetString(9892)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Same output as the 9846 case for the same node cells.
            Case StringTable.GetString(9910)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Same output as the 9846 case for the same node cells.
            Case StringTable.GetString(9928)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Same output as the 9846 case for the same node cells.
            Case StringTable.GetString(9952)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' The first line of this case matches the 9846 form. Only the piece spliced between
            ' entries 25150 and 25164 on the second line varies here.
            Case StringTable.GetString(9966)
                Dim code = New StringBuilder()
                ' The opening entry is 25236, as in every case from 9846 onward that uses the
                ' first separator set.
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnType & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' The first line and the closing two lines here are the same as in the case directly
            ' above.
            Case StringTable.GetString(9980)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24922) & columnType & StringTable.GetString(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(24944) & columnValue & StringTable.GetString(24954))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnType & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            Case StringTable.GetString(9992)
                ' The builder is filled in the same four-line order as in the earlier cases. Only
                ' the separators of the first line change in this group.
                Dim code = New StringBuilder()
                ' From here through the 10088 case, the first line puts a second set of separators
                ' (25254, 25266, 25280, 25292) around the same cell 0, columnType and columnValue
                ' pieces. The second line keeps the form shared with the earlier branches.
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25254) & columnType & StringTable.GetString(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25280) & columnValue & StringTable.GetString(25292))
                ' This second line is identical to the second line of the 9846 case. For the same
                ' cells 4, 7 and 8, it does not tell this group apart from the earlier one.
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' This case and the cases through 10088 build text identical to the 9992 case for the
            ' same node cells.
            Case StringTable.GetString(10012)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25254) & columnType & StringTable.GetString(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25280) & columnValue & StringTable.GetString(25292))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Same output as the 9992 case for the same node cells.
            Case StringTable.GetString(10034)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25254) & columnType & StringTable.GetString(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25280) & columnValue & StringTable.GetString(25292))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Same output as the 9992 case for the same node cells.
            Case StringTable.GetString(10064)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25254) & columnType & StringTable.GetString(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25280) & columnValue & StringTable.GetString(25292))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Same output as the 9992 case for the same node cells.
            Case StringTable.GetString(10076)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25254) & columnType & StringTable.GetString(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25280) & columnValue & StringTable.GetString(25292))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Last case of the 25254 separator group. After it, no case reads columnType or
            ' columnValue.
            Case StringTable.GetString(10088)
                Dim code = New StringBuilder()
                code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25254) & columnType & StringTable.GetString(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25280) & columnValue & StringTable.GetString(25292))
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25110) & columnType & StringTable.GetString(25150) & columnValue & StringTable.GetString(25164))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            ' Recognised editor type that produces no code. Removing this Case would not change
            ' the result, because an unmatched value also returns Nothing.
            Case StringTable.GetString(10120)
                Return Nothing
            ' Output for this type is chosen by cell 3 alone. For example, cell 3 True gives the
            ' 25236 form below, while cell 3 False or empty gives the 25404 form.
            Case StringTable.GetString(10142)
                Dim code = New StringBuilder()
                ' Cell 3 is compared with True late bound. Any value not equal to True, including
                ' False, takes the Else form. From this case onward, cell 2 replaces columnType
                ' and columnValue in the generated lines.
                If tlColumns.Nodes(id).GetValue(3) = True Then
                    ' In the True form, cell 0 appears once, followed by entry 25308 and cell 2.
                    ' Nothing from cells 7 or 8 is used, even though they were read at the top.
                    code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(24954))
                    ' Cell 2 appears on both lines, so the text it holds is written twice into the
                    ' output. Its first use ends with 24954 and its second with 25396.
                    code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25396))
                    code.AppendLine(StringTable.GetString(25174))
                    code.AppendLine(StringTable.GetString(24084))

                Else
                    ' The Else form starts with entry 25404 and names cell 0 twice, with 25430
                    ' between the two. Its first and second lines end with 25466 and 25482 instead
                    ' of the endings used by the True form.
                    code.AppendLine(StringTable.GetString(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25466))
                    code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25482))
                    code.AppendLine(StringTable.GetString(25174))
                    code.AppendLine(StringTable.GetString(24084))
                End If
                ' Both forms close with the shared entries 25174 and 24084. The two forms differ
                ' only in their first two lines.
                Return code.ToString()
            ' Four forms come from two tests: cell 2 equal to entry 13598 or not, then cell 3 True
            ' or not. For example, cell 2 different from 13598 with cell 3 False produces the last
            ' form below.
            Case StringTable.GetString(10154)
                Dim code = New StringBuilder()
                ' When cell 2 equals entry 13598, the generated lines use fixed endings (25534 and
                ' 25578, or 25668 and 25714) and cell 2 itself is not spliced in. Any other cell 2
                ' value is inserted between the fixed pieces, as in the 10142 case.
                If tlColumns.Nodes(id).GetValue(2) = StringTable.GetString(13598) Then
                    ' Cell 3 is tested only after the cell 2 test. Whichever inner If runs, cell 3
                    ' is read exactly once per call.
                    If tlColumns.Nodes(id).GetValue(3) = True Then
                        ' Cell 2 is not written in this form. The line holds only the opening
                        ' entry, cell 0 and the fixed ending 25534.
                        code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25534))
                        code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25578))
                        code.AppendLine(StringTable.GetString(25174))
                        code.AppendLine(StringTable.GetString(24084))
                    Else

                        ' Cell 0 appears twice, separated by entry 25430, as in the other 25404
                        ' forms. The line ends with 25668 instead of carrying cell 2.
                        code.AppendLine(StringTable.GetString(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25668))
                        code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25714))
                        code.AppendLine(StringTable.GetString(25174))
                        code.AppendLine(StringTable.GetString(24084))
                    End If
                Else
                    If tlColumns.Nodes(id).GetValue(3) = True Then
                        ' This first line is the same as the True first line of the 10142 case.
                        ' The difference between the two cases shows only on the second line.
                        code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(24954))
                        ' Entry 25846 is used here where the 10142 case uses 25334. The line ends
                        ' with 25164, the same ending as the earlier columnType branches.
                        code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25846) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25164))
                        code.AppendLine(StringTable.GetString(25174))
                        code.AppendLine(StringTable.GetString(24084))
                    Else

                        ' Identical to the Else first line of the 10142 case.
                        code.AppendLine(StringTable.GetString(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25466))
                        ' Entry 25846 replaces 25334, and the line ends with 25482, matching the
                        ' Else ending of the 10142 case.
                        code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25846) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25482))
                        code.AppendLine(StringTable.GetString(25174))
                        code.AppendLine(StringTable.GetString(24084))
                    End If
                End If
                Return code.ToString()
            Case StringTable.GetString(10172)
                ' A recognised type that yields no code, like the 10120 case. The caller receives
                ' Nothing rather than an empty string.
                Return Nothing
            ' For the same cells 0, 2, 3 and 4, this case builds text identical to the 10142 case
            ' in both of its forms.
            Case StringTable.GetString(10184)
                Dim code = New StringBuilder()
                If tlColumns.Nodes(id).GetValue(3) = True Then
                    code.AppendLine(StringTable.GetString(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(24954))
                    code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25396))
                    code.AppendLine(StringTable.GetString(25174))
                    code.AppendLine(StringTable.GetString(24084))
                Else
                    code.AppendLine(StringTable.GetString(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25466))
                    code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25482))
                    code.AppendLine(StringTable.GetString(25174))
                    code.AppendLine(StringTable.GetString(24084))
                End If
                Return code.ToString()
            Case StringTable.GetString(10198)
                Dim code = New StringBuilder()
                ' Cell 2 is tested before cell 3 here, as in the 10154 case, and the four forms
                ' are chosen the same way.
                If tlColumns.Nodes(id).GetValue(2) = StringTable.GetString(13598) Then
                    If tlColumns.Nodes(id).GetValue(3) = True Then
                        ' Same structure as the 10154 case, except that both True forms start with
                        ' entry 25922 instead of 25236. The Else forms are identical to those of
                        ' the 10154 case.
                        code.AppendLine(StringTable.GetString(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25534))
                        code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25578))
                        code.AppendLine(StringTable.GetString(25174))
                        code.AppendLine(StringTable.GetString(24084))
                    Else

                        code.AppendLine(StringTable.GetString(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25668))
                        code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25714))
                        code.AppendLine(StringTable.GetString(25174))
                        code.AppendLine(StringTable.GetString(24084))
                    End If
                Else
                    ' Cell 3 True and cell 2 other than 13598 gives this form. It differs from the
                    ' matching 10154 form only in its opening entry.
                    If tlColumns.Nodes(id).GetValue(3) = True Then
                        code.AppendLine(StringTable.GetString(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(24954))
                        code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25846) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25164))
                        code.AppendLine(StringTable.GetString(25174))
                        code.AppendLine(StringTable.GetString(24084))
                    Else

                        code.AppendLine(StringTable.GetString(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25466))
                        code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25846) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25482))
                        code.AppendLine(StringTable.GetString(25174))
                        code.AppendLine(StringTable.GetString(24084))
                    End If
                End If
                Return code.ToString()
            Case StringTable.GetString(10218)
                ' Same as the other Return Nothing cases: no builder is created and no further
                ' cell is read.
                Return Nothing
            Case StringTable.GetString(10232)
                Dim code = New StringBuilder()
                ' Both lines here depend on cells 0 and 4 alone. Cells 2, 3, 7 and 8 have no
                ' effect on the output of this case.
                code.AppendLine(StringTable.GetString(25948) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25976) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(26002))
                ' The second line ends with 26034 directly after cell 4, so the result holds no
                ' value column at all.
                code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(26034))
                code.AppendLine(StringTable.GetString(25174))
                code.AppendLine(StringTable.GetString(24084))
                Return code.ToString()
            Case StringTable.GetString(10242)
                Dim code = New StringBuilder()
                ' This case and the next test cell 2 against entry 13598 but never read cell 3.
                ' Both of their forms therefore start with entry 25922, whatever cell 3 holds.
                If tlColumns.Nodes(id).GetValue(2) = StringTable.GetString(13598) Then
                    ' The ending 26090 on the next line is used only by this case and the next
                    ' one. The first line matches the 10198 True form for a cell 2 equal to 13598.
                    code.AppendLine(StringTable.GetString(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25534))
                    code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(26090))
                    code.AppendLine(StringTable.GetString(25174))
                    code.AppendLine(StringTable.GetString(24084))
                Else

                    ' When cell 2 differs from 13598, it is written once on each of the two lines.
                    ' This first line matches the 10242-style True forms of the 10198 case.
                    code.AppendLine(StringTable.GetString(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(24954))
                    code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(25396))
                    code.AppendLine(StringTable.GetString(25174))
                    code.AppendLine(StringTable.GetString(24084))
                End If
                Return code.ToString()
            ' This case matches the 10242 case except for the ending of the second line in its
            ' Else form.
            Case StringTable.GetString(10258)
                Dim code = New StringBuilder()
                If tlColumns.Nodes(id).GetValue(2) = StringTable.GetString(13598) Then
                    code.AppendLine(StringTable.GetString(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25534))
                    code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(26090))
                    code.AppendLine(StringTable.GetString(25174))
                    code.AppendLine(StringTable.GetString(24084))
                Else

                    code.AppendLine(StringTable.GetString(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.GetString(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(24954))
                    ' Entry 26164 ends this line where the 10242 case uses 25396. For the same
                    ' node, that one entry is the only difference between the two results.
                    code.AppendLine(StringTable.GetString(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.GetString(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.GetString(26164))
                    code.AppendLine(StringTable.GetString(25174))
                    code.AppendLine(StringTable.GetString(24084))
                End If
                Return code.ToString()
            ' Last Case. A cell 1 value matching none of the entries above, including this one,
            ' also falls through to End Function and yields Nothing.
            Case StringTable.GetString(10280)
                Return Nothing
        End Select
    End Function
End Class
