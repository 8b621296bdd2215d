' Stands in for ComponentOne C1Report (C1.C1Report): a plain report renderer. A report lays out its ReportName, its
' header fields (text and pictures), its Recordset's rows (filtered, sorted by its groups) and its subreports as
' text lines into Document (a PrintDocument) for preview and print, and into files (text, PDF, Excel XML, RTF).
' The layouts themselves (ReportDefinition) are not held: fields are made when first named.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Namespace C1.C1Report

    Public Enum SortEnum
        NoSort = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum FileFormatEnum
        PDF = 3
        Text = 4
        TextPaged = 5
        RTF = 6
        Excel = 7
    End Enum

    Public Enum PictureAlignEnum
        Clip = 0
        LeftTop = 4
        CenterTop = 5
        LeftBottom = 6
        CenterBottom = 7
        RightTop = 8
        TopLeft = LeftTop
        TopRight = RightTop
    End Enum

    Public Class C1Report
        Inherits Component
        Implements ISupportInitialize

        Private _definition As String
        Private ReadOnly _fields As New FieldCollection()
        Private ReadOnly _groups As New GroupCollection()
        Private ReadOnly _layout As New Layout()
        Private ReadOnly _dataSource As New DataSource()
        Private ReadOnly _document As New ReportDocument(Me)
        Friend Lines As List(Of ReportLine)

        Public Property ReportName As String = ""
        ''' <summary>
        ''' DoEvents is only stored and rendering here never yields to the message loop, unlike
        ''' C1Report, which lets Windows messages run during a long render when it is True.
        ''' </summary>
        Public Property DoEvents As Boolean = True

        Public ReadOnly Property Fields As FieldCollection
            Get
                Return _fields
            End Get
        End Property

        Public ReadOnly Property Groups As GroupCollection
            Get
                Return _groups
            End Get
        End Property

        Public ReadOnly Property Layout As Layout
            Get
                Return _layout
            End Get
        End Property

        Public ReadOnly Property DataSource As DataSource
            Get
                Return _dataSource
            End Get
        End Property

        Public ReadOnly Property Document As PrintDocument
            Get
                Return _document
            End Get
        End Property

        ''' <summary>Keeps the text; an XML definition's named fields (Name, Text, Visible, Calculated) become fields.</summary>
        Public Property ReportDefinition As String
            Get
                Return _definition
            End Get
            Set(ByVal value As String)
                _definition = value
                If String.IsNullOrEmpty(value) Then Return
                Try
                    ' Of each Field element only Name, Text, Visible and Calculated are read; the
                    ' groups, data source and margins a definition holds are not taken, unlike
                    ' C1Report, which loads the whole definition.
                    For Each f In XElement.Parse(value).Descendants("Field")
                        Dim n = CStr(f.Element("Name"))
                        If String.IsNullOrEmpty(n) Then Continue For
                        Dim fld = _fields(n)
                        fld.Text = If(CStr(f.Element("Text")), "")
                        If f.Element("Visible") IsNot Nothing Then fld.Visible = CBool(CStr(f.Element("Visible")) <> "0" AndAlso CStr(f.Element("Visible")).ToLower <> "false")
                        If f.Element("Calculated") IsNot Nothing Then fld.Calculated = (CStr(f.Element("Calculated")) <> "0" AndAlso CStr(f.Element("Calculated")).ToLower <> "false")
                    Next
                Catch ex As Exception
                End Try
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub Clear()
            _definition = Nothing
            ReportName = ""
            _fields.List.Clear()
            _groups.List.Clear()
            _dataSource.Recordset = Nothing
            _dataSource.DataObject = Nothing
            _dataSource.Filter = ""
            Lines = Nothing
        End Sub

        Public Sub CopyFrom(ByVal source As C1Report)
            Clear()
            _definition = source._definition
            ReportName = source.ReportName
            DoEvents = source.DoEvents
            _layout.MarginLeft = source._layout.MarginLeft : _layout.MarginRight = source._layout.MarginRight
            _layout.MarginTop = source._layout.MarginTop : _layout.MarginBottom = source._layout.MarginBottom
            _dataSource.Recordset = source._dataSource.Recordset
            _dataSource.DataObject = source._dataSource.DataObject
            _dataSource.Filter = source._dataSource.Filter
            For Each f In source._fields.List
                Dim c = _fields(f.Name)
                c.Text = f.Text : c.Visible = f.Visible : c.Calculated = f.Calculated : c.CanGrow = f.CanGrow
                c.Height = f.Height : c.Top = f.Top : c.Picture = f.Picture : c.PictureAlign = f.PictureAlign
                If f.HasSubreport Then c.Subreport.CopyFrom(f.Subreport)
            Next
            For Each g In source._groups.List
                _groups.Add(g.Name, g.GroupBy, g.Sort)
            Next
        End Sub

        ''' <summary>Lays the report out into lines, which Document prints and RenderToFile writes.</summary>
        Public Sub Render()
            Dim result As New List(Of ReportLine)
            If Not String.IsNullOrEmpty(ReportName) Then result.Add(New ReportLine(ReportName))
            Dim view = GetView()
            Dim bound As New List(Of Field)
            For Each f In _fields.List
                If Not f.Visible Then Continue For
                If f.Picture IsNot Nothing Then
                    Dim img = PictureImage(f.Picture)
                    If img IsNot Nothing Then result.Add(New ReportLine(img, f.Height, f.PictureAlign))
                End If
                If view IsNot Nothing AndAlso ColumnOf(f, view.Table) IsNot Nothing Then
                    bound.Add(f)
                ElseIf Not f.HasSubreport AndAlso Not String.IsNullOrEmpty(f.Text) AndAlso Not (f.Calculated OrElse f.Text.StartsWith("=")) Then
                    result.Add(New ReportLine(f.Text))
                End If
            Next
            If view IsNot Nothing Then
                Dim cols As New List(Of DataColumn)
                Dim heads As New List(Of String)
                If bound.Count > 0 Then
                    For Each f In bound
                        cols.Add(ColumnOf(f, view.Table)) : heads.Add(cols(cols.Count - 1).Caption)
                    Next
                Else
                    For Each c As DataColumn In view.Table.Columns
                        If c.DataType IsNot GetType(Byte()) Then cols.Add(c) : heads.Add(c.Caption)
                    Next
                End If
                Dim rows As New List(Of String())
                For Each rv As DataRowView In view
                    rows.Add(cols.Select(Function(c) FormatValue(rv(c.ColumnName))).ToArray())
                Next
                Dim widths = heads.Select(Function(h, i) Math.Min(30, Math.Max(h.Length, If(rows.Count = 0, 0, rows.Max(Function(r) r(i).Length))))).ToArray()
                Dim groupCols = _groups.List.Where(Function(g) view.Table.Columns.Contains(g.GroupBy)).Select(Function(g) g.GroupBy).ToList()
                result.Add(New ReportLine(heads.ToArray(), widths))
                Dim last As String = Nothing
                Dim k As Integer = 0
                For Each rv As DataRowView In view
                    If groupCols.Count > 0 Then
                        Dim key = String.Join(" / ", groupCols.Select(Function(g) FormatValue(rv(g))))
                        If key <> last Then result.Add(New ReportLine(key)) : last = key
                    End If
                    result.Add(New ReportLine(rows(k), widths))
                    k += 1
                Next
            End If
            For Each f In _fields.List
                If f.Visible AndAlso f.HasSubreport Then
                    f.Subreport.Render()
                    result.AddRange(f.Subreport.Lines)
                End If
            Next
            Lines = result
        End Sub

        Public Sub RenderToFile(ByVal fileName As String, ByVal format As FileFormatEnum)
            If Lines Is Nothing Then Render()
            Select Case format
                Case FileFormatEnum.PDF
                    ' The PDF holds only the text lines, in Courier on A4 pages of 60 lines each,
                    ' with pictures left out and characters beyond Latin-1 written as a question
                    ' mark, unlike C1Report, which exports the laid-out report.
                    File.WriteAllBytes(fileName, ReportFiles.Pdf(TextLines()))
                Case FileFormatEnum.Excel
                    ' Each non-picture line becomes one row of cells all typed String, so numbers
                    ' and dates arrive as text and pictures are left out, unlike C1Report, which
                    ' exports the laid-out report.
                    File.WriteAllText(fileName, ReportFiles.SpreadsheetXml(Lines), Encoding.UTF8)
                Case FileFormatEnum.RTF
                    File.WriteAllText(fileName, ReportFiles.Rtf(TextLines()), Encoding.ASCII)
                ' TextPaged falls here with Text and gets the same unbroken lines with no page
                ' breaks, unlike C1Report, which splits paged text into pages.
                Case Else
                    File.WriteAllLines(fileName, TextLines(), Encoding.UTF8)
            End Select
        End Sub

        ''' <summary>The first line of each page, pages being letter size in hundredths of an inch (for the preview,
        ''' which draws the pages itself and so needs no printer).</summary>
        Friend Function PageStarts() As List(Of Integer)
            If Lines Is Nothing Then Render()
            Dim starts As New List(Of Integer) From {0}
            Using b As New Bitmap(1, 1), g = Graphics.FromImage(b)
                Dim i = 0
                Do
                    i = ReportDocument.DrawPage(Me, g, New Rectangle(0, 0, 850, 1100), i, False)
                    If i >= Lines.Count Then Exit Do
                    starts.Add(i)
                Loop
            End Using
            Return starts
        End Function

        Friend Function TextLines() As List(Of String)
            Return Lines.Where(Function(l) l.Picture Is Nothing).Select(Function(l) l.ToText()).ToList()
        End Function

        Private Function GetView() As DataView
            Dim src = _dataSource.Recordset
            If src Is Nothing Then Return Nothing
            Dim view As DataView
            If TypeOf src Is DataView Then
                Dim dv = DirectCast(src, DataView)
                view = New DataView(dv.Table, dv.RowFilter, dv.Sort, dv.RowStateFilter)
            ElseIf TypeOf src Is DataTable Then
                view = New DataView(DirectCast(src, DataTable))
            ElseIf TypeOf src Is DataSet AndAlso DirectCast(src, DataSet).Tables.Count > 0 Then
                view = New DataView(DirectCast(src, DataSet).Tables(0))
            ElseIf TypeOf src Is BindingSource AndAlso TypeOf DirectCast(src, BindingSource).List Is DataView Then
                view = New DataView(DirectCast(DirectCast(src, BindingSource).List, DataView).Table)
            Else
                Return Nothing
            End If
            If Not String.IsNullOrEmpty(_dataSource.Filter) Then
                Try
                    view.RowFilter = If(String.IsNullOrEmpty(view.RowFilter), _dataSource.Filter, "(" & view.RowFilter & ") AND (" & _dataSource.Filter & ")")
                Catch ex As Exception
                    Debug.WriteLine("C1Report filter not understood: " & _dataSource.Filter)
                End Try
            End If
            Dim sorts = _groups.List.Where(Function(g) view.Table.Columns.Contains(g.GroupBy) AndAlso g.Sort <> SortEnum.NoSort) _
                .Select(Function(g) "[" & g.GroupBy & "]" & If(g.Sort = SortEnum.Descending, " DESC", " ASC")).ToList()
            If sorts.Count > 0 Then view.Sort = String.Join(", ", sorts)
            Return view
        End Function

        Private Shared Function ColumnOf(ByVal f As Field, ByVal table As DataTable) As DataColumn
            ' Only a column name, with an optional leading = and square brackets, is matched; any
            ' other expression, such as a sum, a concatenation or a function, matches no column
            ' and Render then leaves the field out, unlike C1Report, which evaluates field
            ' expressions.
            If String.IsNullOrEmpty(f.Text) OrElse Not (f.Calculated OrElse f.Text.StartsWith("=")) Then Return Nothing
            Dim name = f.Text.TrimStart("="c).Trim().Trim("["c, "]"c)
            Return If(table.Columns.Contains(name), table.Columns(name), Nothing)
        End Function

        Private Shared Function FormatValue(ByVal v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString("g"))
            End If
            If TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single Then Return CDec(v).ToString("0.00")
            Return v.ToString().Replace(vbCr, " ").Replace(vbLf, " ")
        End Function

        Private Shared Function PictureImage(ByVal p As Object) As Image
            If TypeOf p Is Image Then Return DirectCast(p, Image)
            If TypeOf p Is String AndAlso File.Exists(CStr(p)) Then
                Try
                    Return Image.FromFile(CStr(p))
                Catch ex As Exception
                End Try
            End If
            Return Nothing
        End Function
    End Class

    Public Class DataSource
        Public Property Recordset As Object
        Public Property DataObject As Object
        Public Property Filter As String = ""
    End Class

    Public Class Layout
        ''' <summary>Margins in twips.</summary>
        Public Property MarginLeft As Double = 720
        Public Property MarginRight As Double = 720
        Public Property MarginTop As Double = 720
        Public Property MarginBottom As Double = 720
    End Class

    Public Class Field
        Private _subreport As C1Report

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Property Name As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Calculated As Boolean
        ''' <summary>
        ''' CanGrow and Top are only stored and Height is used only for a picture's height; fields
        ''' come out in the order they were first made, not placed by Top, unlike C1Report, which
        ''' positions each field in its section by Top and Height and lets CanGrow fields grow.
        ''' </summary>
        Public Property CanGrow As Boolean
        ''' <summary>Height and Top in twips.</summary>
        Public Property Height As Double
        Public Property Top As Double
        ''' <summary>An Image or the path of an image file.</summary>
        Public Property Picture As Object
        Public Property PictureAlign As PictureAlignEnum

        Friend ReadOnly Property HasSubreport As Boolean
            Get
                Return _subreport IsNot Nothing
            End Get
        End Property

        Public Property Subreport As C1Report
            Get
                ' Reading Subreport makes an empty report when none was set, so it is never
                ' Nothing and the field then counts as having one: its Text is no longer rendered,
                ' unlike C1Report, where Subreport stays Nothing until a report is assigned.
                If _subreport Is Nothing Then _subreport = New C1Report()
                Return _subreport
            End Get
            Set(ByVal value As C1Report)
                _subreport = value
            End Set
        End Property
    End Class

    Public Class FieldCollection
        Implements IEnumerable
        Friend ReadOnly List As New List(Of Field)

        ''' <summary>The field of that name; a field not held yet is made.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Field
            Get
                Dim f = List.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
                If f Is Nothing Then
                    f = New Field(name)
                    List.Add(f)
                End If
                Return f
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Field
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function Contains(ByVal name As String) As Boolean
            Return List.Any(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class Group
        Public Property Name As String
        Public Property GroupBy As String
        Public Property Sort As SortEnum
    End Class

    Public Class GroupCollection
        Implements IEnumerable
        Friend ReadOnly List As New List(Of Group)

        Public Function Add(ByVal name As String, ByVal groupBy As String, ByVal sort As SortEnum) As Group
            Dim g As New Group With {.Name = name, .GroupBy = groupBy, .Sort = sort}
            List.Add(g)
            Return g
        End Function

        Public Sub Remove(ByVal name As String)
            List.RemoveAll(Function(g) String.Equals(g.Name, name, StringComparison.OrdinalIgnoreCase))
        End Sub

        Public Sub Remove(ByVal group As Group)
            List.Remove(group)
        End Sub

        Public Function Contains(ByVal name As String) As Boolean
            Return List.Any(Function(g) String.Equals(g.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Group
            Get
                Return List(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    ''' <summary>One rendered line: a text, a table row (cells padded to widths) or a picture.</summary>
    Friend Class ReportLine
        Public Cells As String()
        Public Widths As Integer()
        Public Picture As Image
        Public PictureHeight As Double
        Public Align As PictureAlignEnum

        Public Sub New(ByVal text As String)
            Cells = {text}
        End Sub

        Public Sub New(ByVal cells As String(), ByVal widths As Integer())
            Me.Cells = cells
            Me.Widths = widths
        End Sub

        Public Sub New(ByVal picture As Image, ByVal heightTwips As Double, ByVal align As PictureAlignEnum)
            Me.Picture = picture
            PictureHeight = heightTwips
            Me.Align = align
        End Sub

        Public Function ToText() As String
            If Widths Is Nothing Then Return Cells(0)
            Return String.Join("  ", Cells.Select(Function(c, i) If(c.Length > Widths(i), c.Substring(0, Widths(i)), c.PadRight(Widths(i))))).TrimEnd()
        End Function
    End Class

    ''' <summary>Prints a report's lines page by page, rendering it first when it was not rendered.</summary>
    Friend Class ReportDocument
        Inherits PrintDocument
        Private ReadOnly _report As C1Report
        Private _next As Integer

        Public Sub New(ByVal report As C1Report)
            _report = report
        End Sub

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            If _report.Lines Is Nothing Then _report.Render()
            _next = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            _next = DrawPage(_report, e.Graphics, e.PageBounds, _next)
            e.HasMorePages = _next < _report.Lines.Count
        End Sub

        ''' <summary>Draws the report's lines from index first that fit on one page; returns the next line's index.</summary>
        Friend Shared Function DrawPage(ByVal report As C1Report, ByVal g As Graphics, ByVal page As Rectangle, ByVal first As Integer, Optional ByVal draw As Boolean = True) As Integer
            Dim lay = report.Layout
            Dim left = page.X + CSng(lay.MarginLeft / 14.4), top = page.Y + CSng(lay.MarginTop / 14.4)
            Dim width = Math.Max(50.0F, page.Right - left - CSng(lay.MarginRight / 14.4))
            Dim bottom = Math.Max(top + 50, page.Bottom - CSng(lay.MarginBottom / 14.4))
            Dim y = top
            Dim i = first
            Using font As New Font(FontFamily.GenericMonospace, 9)
                Dim lh = font.GetHeight(100)
                Dim lines = report.Lines
                Do While i < lines.Count
                    Dim l = lines(i)
                    Dim h = lh
                    If l.Picture IsNot Nothing Then
                        h = If(l.PictureHeight > 0, CSng(l.PictureHeight / 14.4), CSng(l.Picture.Height * 100 / Math.Max(1, l.Picture.VerticalResolution)))
                        h = Math.Min(h, bottom - top)
                    End If
                    If y + h > bottom AndAlso y > top Then Exit Do
                    If l.Picture IsNot Nothing Then
                        Dim w = Math.Min(width, CSng(l.Picture.Width * h / Math.Max(1, l.Picture.Height)))
                        Dim x = left
                        ' Only the center and right-top alignments move a picture: Clip and the
                        ' left alignments draw from the left edge, and every picture, CenterBottom
                        ' and LeftBottom included, starts at its line's top, unlike C1Report,
                        ' which honours each PictureAlign.
                        Select Case l.Align
                            Case PictureAlignEnum.CenterTop, PictureAlignEnum.CenterBottom : x = left + (width - w) / 2
                            Case PictureAlignEnum.RightTop : x = left + width - w
                        End Select
                        If draw Then g.DrawImage(l.Picture, x, y, w, h)
                    ElseIf draw Then
                        g.DrawString(l.ToText(), font, Brushes.Black, New RectangleF(left, y, width, lh))
                    End If
                    y += h
                    i += 1
                Loop
            End Using
            Return i
        End Function
    End Class

    ''' <summary>The plain file formats a report renders to.</summary>
    Friend Module ReportFiles
        Private Const LinesPerPage As Integer = 60

        Public Function Pdf(ByVal lines As List(Of String)) As Byte()
            Dim pages As New List(Of List(Of String))
            For i As Integer = 0 To Math.Max(0, lines.Count - 1) Step LinesPerPage
                pages.Add(lines.Skip(i).Take(LinesPerPage).ToList())
            Next
            Dim objs As New List(Of String)
            objs.Add("<< /Type /Catalog /Pages 2 0 R >>")
            objs.Add("<< /Type /Pages /Kids [" & String.Join(" ", pages.Select(Function(p, i) (4 + 2 * i) & " 0 R")) & "] /Count " & pages.Count & " >>")
            objs.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")
            For i As Integer = 0 To pages.Count - 1
                Dim sb As New StringBuilder("BT /F1 9 Tf 11 TL 40 800 Td" & vbLf)
                For Each l In pages(i)
                    sb.Append("(" & l.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj T*" & vbLf)
                Next
                sb.Append("ET")
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * i) & " 0 R >>")
                objs.Add("<< /Length " & Latin1(sb.ToString()).Length & " >>" & vbLf & "stream" & vbLf & sb.ToString() & vbLf & "endstream")
            Next
            Dim ms As New MemoryStream()
            Dim offsets As New List(Of Long)
            Dim put = Sub(s As String)
                          Dim b = Latin1(s)
                          ms.Write(b, 0, b.Length)
                      End Sub
            put("%PDF-1.4" & vbLf)
            For i As Integer = 0 To objs.Count - 1
                offsets.Add(ms.Position)
                put((i + 1) & " 0 obj" & vbLf & objs(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref = ms.Position
            put("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o In offsets
                put(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            put("trailer" & vbLf & "<< /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return ms.ToArray()
        End Function

        Private Function Latin1(ByVal s As String) As Byte()
            Return s.Select(Function(c) CByte(If(AscW(c) < 256, AscW(c), AscW("?"c)))).ToArray()
        End Function

        Public Function SpreadsheetXml(ByVal lines As List(Of ReportLine)) As String
            Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim table As New XElement(ss + "Table")
            For Each l In lines.Where(Function(x) x.Picture Is Nothing)
                table.Add(New XElement(ss + "Row", l.Cells.Select(Function(c) _
                    New XElement(ss + "Cell", New XElement(ss + "Data", New XAttribute(ss + "Type", "String"), c)))))
            Next
            Dim doc As New XDocument(New XProcessingInstruction("mso-application", "progid=""Excel.Sheet"""),
                New XElement(ss + "Workbook", New XAttribute(XNamespace.Xmlns + "ss", ss.NamespaceName),
                    New XElement(ss + "Worksheet", New XAttribute(ss + "Name", "Report"), table)))
            Return "<?xml version=""1.0""?>" & vbCrLf & doc.ToString()
        End Function

        Public Function Rtf(ByVal lines As List(Of String)) As String
            Dim sb As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0\fmodern Courier New;}}\f0\fs18" & vbCrLf)
            For Each l In lines
                For Each c In l
                    Select Case c
                        Case "\"c, "{"c, "}"c : sb.Append("\" & c)
                        Case Else
                            If AscW(c) > 127 OrElse AscW(c) < 0 Then sb.Append("\u" & CShort(If((AscW(c) And &HFFFF) > 32767, (AscW(c) And &HFFFF) - 65536, AscW(c) And &HFFFF)).ToString() & "?") Else sb.Append(c)
                    End Select
                Next
                sb.Append("\par" & vbCrLf)
            Next
            Return sb.Append("}").ToString()
        End Function
    End Module
End Namespace
