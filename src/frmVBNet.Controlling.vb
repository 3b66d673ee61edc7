Imports System.Text
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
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
        Dim columnType As String = CStr(tlColumns.Nodes(id).GetValue(7))
        Dim columnValue As String = CStr(tlColumns.Nodes(id).GetValue(8))
        ' Select Case runs the first Case whose string equals cell 1, so Case order matters only
        ' if two table entries are equal. A value that matches no Case reaches End Function and
        ' returns Nothing, the same result as the explicit Return Nothing branches.
        Select Case tlColumns.Nodes(id).GetValue(1)
            Case StringTable.vudlyhLhbO(9828)
                Dim myCaes = New StringBuilder()
                ' This branch alone starts its first line with entry 24896. The branches that
                ' follow start with 25236, so keep that difference if the branches are ever merged
                ' into a shared helper.
                myCaes.AppendLine(StringTable.vudlyhLhbO(24896) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                ' Every text-producing branch ends with the same two fixed entries, 25174 and
                ' 24084, so a change to them has to be repeated in each branch. AppendLine adds
                ' Environment.NewLine, so every returned string ends with a line break.
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9846)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9866)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9876)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9892)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9910)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9928)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9952)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9966)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnType & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9980)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24922) & columnType & StringTable.vudlyhLhbO(24932) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(24944) & columnValue & StringTable.vudlyhLhbO(24954))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnType & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(9992)
                Dim myCaes = New StringBuilder()
                ' From here through the 10088 case, the first line puts a second set of separators
                ' (25254, 25266, 25280, 25292) around the same cell 0, columnType and columnValue
                ' pieces. The second line keeps the form shared with the earlier branches.
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25254) & columnType & StringTable.vudlyhLhbO(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25280) & columnValue & StringTable.vudlyhLhbO(25292))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10012)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25254) & columnType & StringTable.vudlyhLhbO(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25280) & columnValue & StringTable.vudlyhLhbO(25292))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10034)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25254) & columnType & StringTable.vudlyhLhbO(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25280) & columnValue & StringTable.vudlyhLhbO(25292))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10064)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25254) & columnType & StringTable.vudlyhLhbO(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25280) & columnValue & StringTable.vudlyhLhbO(25292))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10076)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25254) & columnType & StringTable.vudlyhLhbO(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25280) & columnValue & StringTable.vudlyhLhbO(25292))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10088)
                Dim myCaes = New StringBuilder()
                myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25254) & columnType & StringTable.vudlyhLhbO(25266) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25280) & columnValue & StringTable.vudlyhLhbO(25292))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25110) & columnType & StringTable.vudlyhLhbO(25150) & columnValue & StringTable.vudlyhLhbO(25164))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            ' Recognised editor type that produces no code. Removing this Case would not change
            ' the result, because an unmatched value also returns Nothing.
            Case StringTable.vudlyhLhbO(10120)
                Return Nothing
            Case StringTable.vudlyhLhbO(10142)
                Dim myCaes = New StringBuilder()
                ' Cell 3 is compared with True late bound. Any value not equal to True, including
                ' False, takes the Else form. From this case onward, cell 2 replaces columnType
                ' and columnValue in the generated lines.
                If tlColumns.Nodes(id).GetValue(3) = True Then
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(24954))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25396))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24084))

                Else
                    ' The Else form starts with entry 25404 and names cell 0 twice, with 25430
                    ' between the two. Its first and second lines end with 25466 and 25482 instead
                    ' of the endings used by the True form.
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25466))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25482))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                End If
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10154)
                Dim myCaes = New StringBuilder()
                ' When cell 2 equals entry 13598, the generated lines use fixed endings (25534 and
                ' 25578, or 25668 and 25714) and cell 2 itself is not spliced in. Any other cell 2
                ' value is inserted between the fixed pieces, as in the 10142 case.
                If tlColumns.Nodes(id).GetValue(2) = StringTable.vudlyhLhbO(13598) Then
                    If tlColumns.Nodes(id).GetValue(3) = True Then
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25534))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25578))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                    Else

                        myCaes.AppendLine(StringTable.vudlyhLhbO(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25668))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25714))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                    End If
                Else
                    If tlColumns.Nodes(id).GetValue(3) = True Then
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(24954))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25846) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25164))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                    Else

                        myCaes.AppendLine(StringTable.vudlyhLhbO(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25466))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25846) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25482))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                    End If
                End If
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10172)
                Return Nothing
            Case StringTable.vudlyhLhbO(10184)
                Dim myCaes = New StringBuilder()
                If tlColumns.Nodes(id).GetValue(3) = True Then
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25236) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(24954))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25396))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Else
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25466))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25482))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                End If
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10198)
                Dim myCaes = New StringBuilder()
                If tlColumns.Nodes(id).GetValue(2) = StringTable.vudlyhLhbO(13598) Then
                    If tlColumns.Nodes(id).GetValue(3) = True Then
                        ' Same structure as the 10154 case, except that both True forms start with
                        ' entry 25922 instead of 25236. The Else forms are identical to those of
                        ' the 10154 case.
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25534))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25578))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                    Else

                        myCaes.AppendLine(StringTable.vudlyhLhbO(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25668))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25714))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                    End If
                Else
                    If tlColumns.Nodes(id).GetValue(3) = True Then
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(24954))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25846) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25164))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                    Else

                        myCaes.AppendLine(StringTable.vudlyhLhbO(25404) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25430) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25466))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25846) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25482))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                        myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                    End If
                End If
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10218)
                Return Nothing
            Case StringTable.vudlyhLhbO(10232)
                Dim myCaes = New StringBuilder()
                ' Both lines here depend on cells 0 and 4 alone. Cells 2, 3, 7 and 8 have no
                ' effect on the output of this case.
                myCaes.AppendLine(StringTable.vudlyhLhbO(25948) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25976) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(26002))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(26034))
                myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10242)
                Dim myCaes = New StringBuilder()
                ' This case and the next test cell 2 against entry 13598 but never read cell 3.
                ' Both of their forms therefore start with entry 25922, whatever cell 3 holds.
                If tlColumns.Nodes(id).GetValue(2) = StringTable.vudlyhLhbO(13598) Then
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25534))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(26090))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Else

                    myCaes.AppendLine(StringTable.vudlyhLhbO(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(24954))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(25396))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                End If
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10258)
                Dim myCaes = New StringBuilder()
                If tlColumns.Nodes(id).GetValue(2) = StringTable.vudlyhLhbO(13598) Then
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25534))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(26090))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                Else

                    myCaes.AppendLine(StringTable.vudlyhLhbO(25922) & tlColumns.Nodes(id).GetValue(0) & StringTable.vudlyhLhbO(25308) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(24954))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24968) & tlColumns.Nodes(id).GetValue(4) & StringTable.vudlyhLhbO(25334) & tlColumns.Nodes(id).GetValue(2) & StringTable.vudlyhLhbO(26164))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(25174))
                    myCaes.AppendLine(StringTable.vudlyhLhbO(24084))
                End If
                Return myCaes.ToString()
            Case StringTable.vudlyhLhbO(10280)
                Return Nothing
        End Select
    End Function
End Class
