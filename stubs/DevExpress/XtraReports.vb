' Stands in for the DevExpress report engine and renderer (XtraReports), which can't be had here.
' It does not read DevExpress .repx layouts: it reads the program's own plain layout files
' (Reports\All.repx, Reports\Selected.repx, Resources\MainReport.repx), small XML files of this form:
'   <report title="...">
'     <parameter name="..." caption="..." />     (in the order the callers index them)
'     <column field="..." caption="..." />       (a DataSource column name and its heading)
'   </report>
' ShowPreview shows the report in a plain window; ExportToPdf writes the same content with PDFsharp.
Imports System.IO
Imports System.Xml
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace DevExpress.XtraReports.Parameters

    Public Class Parameter
        Friend ParameterName As String
        Friend Caption As String
        Public Property Value As Object
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Class XtraReport
        Public ReadOnly Property Parameters As New List(Of DevExpress.XtraReports.Parameters.Parameter)
        Public Property RequestParameters As Boolean = True
        Public Property DataSource As Object
        Public Property Name As String = ""

        Friend Title As String = ""
        ' Field name and caption of each column the layout shows.
        Friend Fields As New List(Of String)
        Friend Captions As New List(Of String)

        Public Sub New()
        End Sub

        Public Sub LoadLayout(path As String)
            Dim doc As New XmlDocument
            doc.Load(path.Replace("\"c, System.IO.Path.DirectorySeparatorChar))
            Title = doc.DocumentElement.GetAttribute("title")
            Parameters.Clear()
            Fields.Clear()
            Captions.Clear()
            For Each el As XmlElement In doc.DocumentElement.SelectNodes("parameter")
                Dim p As New DevExpress.XtraReports.Parameters.Parameter
                p.ParameterName = el.GetAttribute("name")
                p.Caption = If(el.HasAttribute("caption"), el.GetAttribute("caption"), p.ParameterName)
                Parameters.Add(p)
            Next
            For Each el As XmlElement In doc.DocumentElement.SelectNodes("column")
                Fields.Add(el.GetAttribute("field"))
                Captions.Add(If(el.HasAttribute("caption"), el.GetAttribute("caption"), el.GetAttribute("field")))
            Next
        End Sub

        ' The heading: the report's Name, or the layout's title while no Name is set.
        Friend Function Heading() As String
            If String.IsNullOrEmpty(Name) Then Return Title
            Return Name
        End Function

        ' The layout's title under the heading, when the heading is the report's Name.
        Friend Function Subtitle() As String
            If String.IsNullOrEmpty(Name) Then Return ""
            Return Title
        End Function

        ' "Caption: value" for each parameter, in layout order.
        Friend Function ParameterLines() As List(Of String)
            Dim lines As New List(Of String)
            For Each p In Parameters
                lines.Add(p.Caption & ": " & CellText(p.Value))
            Next
            Return lines
        End Function

        ' The DataSource rows as text, restricted to the layout's columns; a column the
        ' DataSource lacks stays empty.
        Friend Function RowTexts() As List(Of String())
            Dim rows As New List(Of String())
            Dim dt As DataTable = TryCast(DataSource, DataTable)
            If dt Is Nothing Then Return rows
            For Each r As DataRow In dt.Rows
                Dim cells(Fields.Count - 1) As String
                For i As Integer = 0 To Fields.Count - 1
                    cells(i) = If(dt.Columns.Contains(Fields(i)), CellText(r(Fields(i))), "")
                Next
                rows.Add(cells)
            Next
            Return rows
        End Function

        Private Shared Function CellText(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return v.ToString()
        End Function

        Public Sub ExportToPdf(path As String)
            Dim pdf As New PdfReportWriter(Fields.Count)
            pdf.Text(Heading(), pdf.TitleFont)
            If Subtitle() <> "" Then pdf.Text(Subtitle(), pdf.RegularFont)
            pdf.Gap()
            For Each line In ParameterLines()
                pdf.Text(line, pdf.BoldFont)
            Next
            pdf.Gap()
            pdf.Header(Captions)
            For Each cells In RowTexts()
                pdf.Row(cells)
            Next
            pdf.Save(path, Heading())
        End Sub
    End Class

    ' Lays text lines and a wrapped, bordered table out on A4 pages (landscape for more than
    ' five columns), repeating the column headings on each new page.
    Friend Class PdfReportWriter
        Private Const Margin As Double = 36
        Private Const Pad As Double = 3
        Friend ReadOnly TitleFont, RegularFont, BoldFont As XFont
        Private ReadOnly doc As New PdfDocument
        Private ReadOnly columns As Integer
        Private gfx As XGraphics
        Private y As Double
        Private headings As IList(Of String)

        Friend Sub New(columns As Integer)
            PdfFonts.Register()
            TitleFont = New XFont("DejaVu Sans", 16, XFontStyleEx.Bold)
            RegularFont = New XFont("DejaVu Sans", 9, XFontStyleEx.Regular)
            BoldFont = New XFont("DejaVu Sans", 9, XFontStyleEx.Bold)
            Me.columns = Math.Max(1, columns)
            NewPage()
        End Sub

        Private Sub NewPage()
            If gfx IsNot Nothing Then gfx.Dispose()
            Dim page As PdfPage = doc.AddPage()
            page.Size = PdfSharp.PageSize.A4
            If columns > 5 Then page.Orientation = PdfSharp.PageOrientation.Landscape
            gfx = XGraphics.FromPdfPage(page)
            y = Margin
        End Sub

        Friend Sub Text(s As String, f As XFont)
            gfx.DrawString(s, f, XBrushes.Black, Margin, y, XStringFormats.TopLeft)
            y += f.GetHeight()
        End Sub

        Friend Sub Gap()
            y += 8
        End Sub

        Friend Sub Header(captions As IList(Of String))
            headings = captions
            Row(captions, True)
        End Sub

        Friend Sub Row(cells As IList(Of String), Optional isHeader As Boolean = False)
            Dim colWidth As Double = (gfx.PageSize.Width - 2 * Margin) / columns
            Dim f As XFont = If(isHeader, BoldFont, RegularFont)
            Dim lineHeight As Double = f.GetHeight()
            Dim wrapped As New List(Of List(Of String))
            Dim lines As Integer = 1
            For Each c In cells
                wrapped.Add(Wrap(c, f, colWidth - 2 * Pad))
                lines = Math.Max(lines, wrapped(wrapped.Count - 1).Count)
            Next
            Dim h As Double = lines * lineHeight + 2 * Pad
            If y + h > gfx.PageSize.Height - Margin AndAlso y > Margin Then
                NewPage()
                If Not isHeader Then Row(headings, True)
            End If
            For i As Integer = 0 To wrapped.Count - 1
                Dim x As Double = Margin + i * colWidth
                If isHeader Then gfx.DrawRectangle(XBrushes.LightGray, x, y, colWidth, h)
                gfx.DrawRectangle(XPens.Gray, x, y, colWidth, h)
                For k As Integer = 0 To wrapped(i).Count - 1
                    gfx.DrawString(wrapped(i)(k), f, XBrushes.Black, x + Pad, y + Pad + k * lineHeight, XStringFormats.TopLeft)
                Next
            Next
            y += h
        End Sub

        ' Splits text into lines no wider than width, at spaces where it can, else inside a word.
        Private Function Wrap(text As String, f As XFont, width As Double) As List(Of String)
            Dim result As New List(Of String)
            For Each para In text.Replace(vbCr, "").Split(ChrW(10))
                Dim line As String = ""
                For Each word In para.Split(" "c)
                    Dim candidate As String = If(line = "", word, line & " " & word)
                    If gfx.MeasureString(candidate, f).Width <= width Then
                        line = candidate
                        Continue For
                    End If
                    If line <> "" Then result.Add(line)
                    line = word
                    Do While line.Length > 1 AndAlso gfx.MeasureString(line, f).Width > width
                        Dim n As Integer = line.Length - 1
                        Do While n > 1 AndAlso gfx.MeasureString(line.Substring(0, n), f).Width > width
                            n -= 1
                        Loop
                        result.Add(line.Substring(0, n))
                        line = line.Substring(n)
                    Loop
                Next
                result.Add(line)
            Next
            Return result
        End Function

        Friend Sub Save(path As String, title As String)
            gfx.Dispose()
            doc.Info.Title = title
            doc.Save(path)
        End Sub
    End Class

    Public Class ReportPrintTool
        Private ReadOnly report As XtraReport
        Public Property AutoShowParametersPanel As Boolean = True

        Public Sub New(report As XtraReport)
            Me.report = report
        End Sub

        ' Shows the report non-modally: name, parameters, then the rows in a read-only grid.
        Public Sub ShowPreview()
            Dim frm As New Form
            frm.Text = report.Heading()
            frm.Size = New Size(900, 600)
            frm.StartPosition = FormStartPosition.CenterScreen

            Dim grid As New DataGridView
            grid.Dock = DockStyle.Fill
            grid.ReadOnly = True
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False
            grid.RowHeadersVisible = False
            grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            For i As Integer = 0 To report.Fields.Count - 1
                grid.Columns.Add(report.Fields(i), report.Captions(i))
            Next
            For Each cells In report.RowTexts()
                grid.Rows.Add(cells)
            Next

            Dim params As New Label
            params.Dock = DockStyle.Top
            params.AutoSize = True
            params.Padding = New Padding(8, 2, 8, 8)
            Dim lines As List(Of String) = report.ParameterLines()
            If report.Subtitle() <> "" Then lines.Insert(0, report.Subtitle() & vbCrLf)
            params.Text = String.Join(vbCrLf, lines)

            Dim title As New Label
            title.Dock = DockStyle.Top
            title.AutoSize = True
            title.Padding = New Padding(8, 8, 8, 4)
            title.Font = New Font(frm.Font.FontFamily, 14, FontStyle.Bold)
            title.Text = report.Heading()

            ' Docking goes from the last control added to the first: title, parameters, grid.
            frm.Controls.Add(grid)
            frm.Controls.Add(params)
            frm.Controls.Add(title)
            frm.Show()
        End Sub
    End Class

    ' Gives PDFsharp the system's DejaVu Sans (Debian's fonts-dejavu-core) for every font request.
    Friend Class PdfFonts
        Implements IFontResolver

        Private Const Dir As String = "/usr/share/fonts/truetype/dejavu/"

        Friend Shared Sub Register()
            SyncLock GetType(PdfFonts)
                If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New PdfFonts
            End SyncLock
        End Sub

        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(If(isBold, "DejaVuSans-Bold", "DejaVuSans"))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes(Dir & faceName & ".ttf")
        End Function
    End Class

End Namespace
