' Stands in for ComponentOne C1Chart (C1.Win.C1Chart): a plain chart control that paints its series as pie slices or
' bars, with header, footer, legend, data labels and attached labels, hit-tests legend and slices, and prints itself.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace C1.Win.C1Chart

    Public Enum BorderStyleEnum
        None = 0
        Solid = 1
        Raised = 5
    End Enum

    Public Enum CompassEnum
        North = 0
        South = 1
        East = 2
        West = 3
    End Enum

    Public Enum AlignHorzEnum
        General = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum Chart2DTypeEnum
        XYPlot = 0
        Pie = 1
        Bar = 2
    End Enum

    Public Enum LabelCompassEnum
        Auto = 0
        Radial = 1
        RadialText = 2
    End Enum

    Public Enum AttachMethodEnum
        Coordinate = 0
        DataCoordinate = 1
        DataIndex = 2
    End Enum

    Public Enum SeriesDisplayEnum
        Show = 0
        Hide = 1
    End Enum

    Public Enum CoordinateFocusEnum
        XandYCoord = 0
        XCoord = 1
        YCoord = 2
    End Enum

    Public Enum ChartRegionEnum
        Nowhere = 0
        ChartArea = 1
        PlotArea = 2
        Legend = 3
        Header = 4
        Footer = 5
    End Enum

    Public Enum PrintScaleEnum
        NoScaling = 0
        FitPage = 1
    End Enum

    Public Class Border
        Public Property BorderStyle As BorderStyleEnum
        Public Property Color As Color = Color.Black
        Public Property Thickness As Integer = 1
    End Class

    Public Class Style
        Public Property Font As Font
        Public Property BackColor As Color = Color.Transparent
        Public Property ForeColor As Color = Color.Black
        Public Property HorizontalAlignment As AlignHorzEnum
        Public ReadOnly Property Border As New Border()
    End Class

    Public Class Title
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property LocationDefault As Point = New Point(-1, -1)
        Public ReadOnly Property Style As New Style()
    End Class

    Public Class Legend
        Inherits Title
        Friend ReadOnly Items As New List(Of KeyValuePair(Of Rectangle, Integer))
        Public Property Compass As CompassEnum = CompassEnum.East

        ''' <summary>
        ''' In this stub the hit is looked for only in the legend rectangles recorded by the last
        ''' on-screen paint, and group is always set to 0. C1Chart reports the chart group that the
        ''' legend entry belongs to.
        ''' </summary>
        Public Function SeriesFromCoord(ByVal x As Integer, ByVal y As Integer, ByRef group As Integer, ByRef series As Integer) As Boolean
            For Each it In Items
                If it.Key.Contains(x, y) Then
                    group = 0
                    series = it.Value
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

    Public Class View3D
        Public Property Depth As Integer
        Public Property Elevation As Integer
    End Class

    Public Class PlotArea
        Public Property BackColor As Color = Color.Transparent
        Public ReadOnly Property View3D As New View3D()
    End Class

    Public Class Area
        Public ReadOnly Property Style As New Style()
        Public ReadOnly Property PlotArea As New PlotArea()
    End Class

    Public Class PieProperties
        Public Property Start As Integer
        Public Property OtherOffset As Integer
    End Class

    ''' <summary>A resizable list of values: PointF for PointData, numbers for X and Y.</summary>
    Public Class ChartDataArray
        Friend ReadOnly Values As New List(Of Object)

        Public Property Length As Integer
            Get
                Return Values.Count
            End Get
            Set(ByVal value As Integer)
                Do While Values.Count < value : Values.Add(Nothing) : Loop
                If Values.Count > value Then Values.RemoveRange(value, Values.Count - value)
            End Set
        End Property

        Default Public Property Item(ByVal index As Integer) As Object
            Get
                Return Values(index)
            End Get
            Set(ByVal value As Object)
                Values(index) = value
            End Set
        End Property
    End Class

    Public Class LineStyle
        Public Property Color As Color = Color.Empty
    End Class

    Public Class DataLabel
        Public Property Compass As LabelCompassEnum
        Public Property Offset As Integer
        Public Property Text As String = ""
        Public Property Visible As Boolean
        Public ReadOnly Property Style As New Style()
    End Class

    Public Class ChartDataSeries
        Public ReadOnly Property PointData As New ChartDataArray()
        Public Property Label As String = ""
        Public ReadOnly Property LineStyle As New LineStyle()
        Public Property Offset As Integer
        Public Property Display As SeriesDisplayEnum = SeriesDisplayEnum.Show
        Public ReadOnly Property DataLabel As New DataLabel()

        Private Function Coord(ByVal useY As Boolean) As ChartDataArray
            Dim a As New ChartDataArray()
            For Each p In PointData.Values
                a.Values.Add(If(TypeOf p Is PointF, CDbl(If(useY, DirectCast(p, PointF).Y, DirectCast(p, PointF).X)), 0.0))
            Next
            Return a
        End Function

        ''' <summary>
        ''' Here X and Y are fresh arrays rebuilt from PointData on each read, so writing into them
        ''' changes nothing. In C1Chart, X and Y hold the series data, and setting them changes the
        ''' chart.
        ''' </summary>
        Public ReadOnly Property X As ChartDataArray
            Get
                Return Coord(False)
            End Get
        End Property

        Public ReadOnly Property Y As ChartDataArray
            Get
                Return Coord(True)
            End Get
        End Property

        Friend ReadOnly Property FirstY As Double
            Get
                Return If(PointData.Length > 0 AndAlso TypeOf PointData(0) Is PointF, CDbl(DirectCast(PointData(0), PointF).Y), 0)
            End Get
        End Property
    End Class

    Public Class ChartDataSeriesCollection
        Implements IEnumerable
        Friend ReadOnly List As New List(Of ChartDataSeries)

        Public Function AddNewSeries() As ChartDataSeries
            Dim s As New ChartDataSeries()
            List.Add(s)
            Return s
        End Function

        Public Sub Clear()
            List.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ChartDataSeries
            Get
                Return List(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class ChartData
        Public ReadOnly Property SeriesList As New ChartDataSeriesCollection()

        Default Public ReadOnly Property Item(ByVal index As Integer) As ChartDataSeries
            Get
                Return SeriesList(index)
            End Get
        End Property
    End Class

    Public Class ChartGroup
        Friend Hits As New List(Of KeyValuePair(Of GraphicsPath, Integer))
        ''' <summary>
        ''' The default here is Bar, while C1Chart's default chart type is XYPlot.
        ''' </summary>
        Public Property ChartType As Chart2DTypeEnum = Chart2DTypeEnum.Bar
        Public ReadOnly Property Pie As New PieProperties()
        Public Property ShowOutline As Boolean = True
        Public ReadOnly Property ChartData As New ChartData()

        ''' <summary>The series and point painted under (x, y), if any.</summary>
        Public Function CoordToDataIndex(ByVal x As Integer, ByVal y As Integer, ByVal focus As CoordinateFocusEnum, ByRef series As Integer, ByRef point As Integer, ByRef distance As Integer) As Boolean
            ' Hits come only from the last on-screen paint, focus is ignored, and point and
            ' distance are always 0. C1Chart finds the nearest data point and gives its index and
            ' its pixel distance along the chosen coordinate.
            For Each h In Hits
                If h.Key.IsVisible(x, y) Then
                    series = h.Value
                    point = 0
                    distance = 0
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

    Public Class ChartGroups
        Private ReadOnly _groups As ChartGroup() = {New ChartGroup(), New ChartGroup()}

        Default Public ReadOnly Property Item(ByVal index As Integer) As ChartGroup
            Get
                Return _groups(index)
            End Get
        End Property

        Public ReadOnly Property Group0 As ChartGroup
            Get
                Return _groups(0)
            End Get
        End Property
    End Class

    Public Class AttachMethodData
        Public Property GroupIndex As Integer
        Public Property SeriesIndex As Integer
        Public Property PointIndex As Integer
        Public Property X As Double
        Public Property Y As Double
    End Class

    Public Class Label
        Public Property AttachMethod As AttachMethodEnum
        Public ReadOnly Property AttachMethodData As New AttachMethodData()
        Public Property Text As String = ""
        Public Property Compass As LabelCompassEnum
        Public Property Connected As Boolean
        Public Property Offset As Integer
        Public Property Visible As Boolean = True
    End Class

    Public Class LabelsCollection
        Implements IEnumerable
        Friend ReadOnly List As New List(Of Label)

        Public Function AddNewLabel() As Label
            Dim l As New Label()
            List.Add(l)
            Return l
        End Function

        Public Sub Clear()
            List.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class ChartLabels
        Public ReadOnly Property LabelsCollection As New LabelsCollection()

        Default Public ReadOnly Property Item(ByVal index As Integer) As Label
            Get
                Return LabelsCollection.List(index)
            End Get
        End Property
    End Class

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        Private _headerRect, _footerRect, _legendRect, _plotRect As Rectangle

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        ''' <summary>
        ''' This stub only stores PropBag and DataSource: it neither loads a layout from PropBag nor
        ''' binds to DataSource, as C1Chart does.
        ''' </summary>
        Public Property PropBag As String
        Public Property DataSource As Object
        Public ReadOnly Property Header As New Title()
        Public ReadOnly Property Footer As New Title()
        Public ReadOnly Property Legend As New Legend()
        Public ReadOnly Property ChartArea As New Area()
        Public ReadOnly Property Style As New Style() With {.BackColor = SystemColors.Control}
        Public ReadOnly Property ChartGroups As New ChartGroups()
        Public ReadOnly Property ChartLabels As New ChartLabels()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Public Function ChartRegionFromCoord(ByVal x As Integer, ByVal y As Integer) As ChartRegionEnum
            If Legend.Visible AndAlso _legendRect.Contains(x, y) Then Return ChartRegionEnum.Legend
            If Header.Visible AndAlso _headerRect.Contains(x, y) Then Return ChartRegionEnum.Header
            If Footer.Visible AndAlso _footerRect.Contains(x, y) Then Return ChartRegionEnum.Footer
            If _plotRect.Contains(x, y) Then Return ChartRegionEnum.PlotArea
            Return If(ClientRectangle.Contains(x, y), ChartRegionEnum.ChartArea, ChartRegionEnum.Nowhere)
        End Function

        ''' <summary>Prints the chart on one page, scaled to the page's margins when FitPage.</summary>
        Public Sub PrintChart(ByVal scale As PrintScaleEnum, ByVal bounds As Rectangle, ByVal settings As PageSettings)
            Using doc As New PrintDocument()
                If settings IsNot Nothing Then doc.DefaultPageSettings = settings
                AddHandler doc.PrintPage, Sub(s, e)
                                              Dim r = If(bounds.Width > 0 AndAlso bounds.Height > 0, bounds, e.MarginBounds)
                                              Dim st = e.Graphics.Save()
                                              e.Graphics.TranslateTransform(r.X, r.Y)
                                              If scale = PrintScaleEnum.FitPage Then
                                                  Dim f = Math.Min(r.Width / CSng(Math.Max(1, Width)), r.Height / CSng(Math.Max(1, Height)))
                                                  e.Graphics.ScaleTransform(f, f)
                                              End If
                                              Draw(e.Graphics, New Rectangle(0, 0, Width, Height), False)
                                              e.Graphics.Restore(st)
                                          End Sub
                doc.Print()
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle, True)
        End Sub

        Private Function TitleFont(ByVal t As Title) As Font
            Return If(t.Style.Font, Font)
        End Function

        Private Sub DrawTitle(ByVal g As Graphics, ByVal t As Title, ByVal r As Rectangle)
            If t.Style.BackColor.A > 0 Then Using b As New SolidBrush(t.Style.BackColor) : g.FillRectangle(b, r) : End Using
            If t.Style.Border.BorderStyle <> BorderStyleEnum.None Then Using p As New Pen(t.Style.Border.Color, Math.Max(1, t.Style.Border.Thickness)) : g.DrawRectangle(p, r) : End Using
            Using b As New SolidBrush(t.Style.ForeColor), sf As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                g.DrawString(t.Text, TitleFont(t), b, r, sf)
            End Using
        End Sub

        Private Sub Draw(ByVal g As Graphics, ByVal area As Rectangle, ByVal keepHits As Boolean)
            Using b As New SolidBrush(If(Style.BackColor.A > 0, Style.BackColor, SystemColors.Control)) : g.FillRectangle(b, area) : End Using
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Only the first chart group is painted, whereas C1Chart also draws the second group.
            Dim group = ChartGroups(0)
            Dim shown = group.ChartData.SeriesList.List.Select(Function(s, i) New KeyValuePair(Of ChartDataSeries, Integer)(s, i)).Where(Function(p) p.Key.Display = SeriesDisplayEnum.Show).ToList()
            Dim r = Rectangle.Inflate(area, -6, -6)
            Dim hr, fr, lr As Rectangle
            If Header.Visible AndAlso Header.Text <> "" Then
                hr = New Rectangle(r.X, r.Y, r.Width, CInt(TitleFont(Header).GetHeight(g)) + 8) : DrawTitle(g, Header, hr)
                r = New Rectangle(r.X, hr.Bottom + 4, r.Width, r.Height - hr.Height - 4)
            End If
            If Footer.Visible AndAlso Footer.Text <> "" Then
                Dim h = CInt(TitleFont(Footer).GetHeight(g)) + 8
                fr = New Rectangle(r.X, r.Bottom - h, r.Width, h) : DrawTitle(g, Footer, fr)
                r.Height -= h + 4
            End If
            Dim legendItems As New List(Of KeyValuePair(Of Rectangle, Integer))
            If Legend.Visible AndAlso group.ChartData.SeriesList.Count > 0 Then
                Dim lf = TitleFont(Legend)
                Dim lh = CInt(lf.GetHeight(g)) + 4
                Dim w = CInt(Math.Min(r.Width / 2, 30 + group.ChartData.SeriesList.List.Max(Function(s) g.MeasureString(s.Label, lf).Width)))
                Dim top = r.Y + lh
                lr = New Rectangle(r.Right - w, r.Y, w, lh * (group.ChartData.SeriesList.Count + 1) + 4)
                DrawTitle(g, Legend, New Rectangle(lr.X, lr.Y, lr.Width, lh))
                If Legend.Style.Border.BorderStyle <> BorderStyleEnum.None Then Using p As New Pen(Legend.Style.Border.Color, Math.Max(1, Legend.Style.Border.Thickness)) : g.DrawRectangle(p, lr) : End Using
                For i As Integer = 0 To group.ChartData.SeriesList.Count - 1
                    Dim s = group.ChartData.SeriesList(i)
                    Dim ir = New Rectangle(lr.X + 4, top + i * lh, lr.Width - 8, lh)
                    Using b As New SolidBrush(SeriesColor(s, i)) : g.FillRectangle(b, ir.X, ir.Y + 3, 12, lh - 6) : End Using
                    g.DrawString(s.Label, lf, If(s.Display = SeriesDisplayEnum.Show, Brushes.Black, Brushes.Gray), ir.X + 16, ir.Y + 1)
                    legendItems.Add(New KeyValuePair(Of Rectangle, Integer)(ir, i))
                Next
                r.Width -= w + 8
            End If
            If ChartArea.Style.Border.BorderStyle <> BorderStyleEnum.None Then Using p As New Pen(ChartArea.Style.Border.Color, Math.Max(1, ChartArea.Style.Border.Thickness)) : g.DrawRectangle(p, r) : End Using
            If ChartArea.PlotArea.BackColor.A > 0 Then Using b As New SolidBrush(ChartArea.PlotArea.BackColor) : g.FillRectangle(b, Rectangle.Inflate(r, -2, -2)) : End Using
            Dim hits As New List(Of KeyValuePair(Of GraphicsPath, Integer))
            Dim plot = Rectangle.Inflate(r, -20, -20)
            ' A pie here has one slice per shown series, sized from its first Y value alone, and
            ' every other type, XYPlot included, is painted as bars. C1Chart draws one pie per
            ' point index and plots XYPlot as lines and symbols.
            If group.ChartType = Chart2DTypeEnum.Pie Then
                Dim total = shown.Sum(Function(p) Math.Abs(p.Key.FirstY))
                Dim d = Math.Max(10, Math.Min(plot.Width, plot.Height))
                Dim pie As New Rectangle(plot.X + (plot.Width - d) \ 2, plot.Y + (plot.Height - d) \ 2, d, d)
                Dim angle As Single = group.Pie.Start
                For Each p In shown
                    If total <= 0 Then Exit For
                    Dim sweep = CSng(360 * Math.Abs(p.Key.FirstY) / total)
                    Dim mid = (angle + sweep / 2) * Math.PI / 180
                    Dim off = p.Key.Offset * d / 200.0
                    Dim pr = pie
                    pr.Offset(CInt(Math.Cos(mid) * off), CInt(Math.Sin(mid) * off))
                    Dim path As New GraphicsPath()
                    path.AddPie(pr, angle, Math.Max(sweep, 0.01F))
                    Using b As New SolidBrush(SeriesColor(p.Key, p.Value)) : g.FillPath(b, path) : End Using
                    If group.ShowOutline Then g.DrawPath(Pens.Black, path)
                    hits.Add(New KeyValuePair(Of GraphicsPath, Integer)(path, p.Value))
                    Dim cx = pr.X + pr.Width / 2.0, cy = pr.Y + pr.Height / 2.0
                    If p.Key.DataLabel.Visible Then
                        Dim t = p.Key.DataLabel.Text.Replace("{#YVAL}", p.Key.FirstY.ToString()).Replace("{#TEXT}", p.Key.Label)
                        g.DrawString(t, Font, Brushes.Black, CSng(cx + Math.Cos(mid) * d / 3 - 10), CSng(cy + Math.Sin(mid) * d / 3 - 6))
                    End If
                    For Each l In ChartLabels.LabelsCollection.List
                        If l.Visible AndAlso l.AttachMethod = AttachMethodEnum.DataIndex AndAlso l.AttachMethodData.SeriesIndex = p.Value Then
                            Dim sz = g.MeasureString(l.Text, Font)
                            Dim lx = CSng(cx + Math.Cos(mid) * (d / 2 + l.Offset)), ly = CSng(cy + Math.Sin(mid) * (d / 2 + l.Offset))
                            If l.Connected Then g.DrawLine(Pens.Gray, CSng(cx + Math.Cos(mid) * d / 2), CSng(cy + Math.Sin(mid) * d / 2), lx, ly)
                            g.DrawString(l.Text, Font, Brushes.Black, If(Math.Cos(mid) < 0, lx - sz.Width, lx), ly - sz.Height / 2)
                        End If
                    Next
                    angle += sweep
                Next
            ElseIf shown.Count > 0 Then
                Dim vals = shown.SelectMany(Function(p) p.Key.Y.Values.Select(Function(v) CDbl(v))).ToList()
                Dim max = Math.Max(1.0, vals.Select(Function(v) Math.Abs(v)).DefaultIfEmpty(1).Max())
                Dim n = Math.Max(1, shown.Max(Function(p) p.Key.PointData.Length))
                Dim slot = plot.Width / CSng(n)
                Dim bw = slot / (shown.Count + 1)
                g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                For k As Integer = 0 To shown.Count - 1
                    Dim ys = shown(k).Key.Y
                    For i As Integer = 0 To ys.Length - 1
                        Dim h = CSng(plot.Height * Math.Abs(CDbl(ys(i))) / max)
                        Dim br As New RectangleF(plot.X + i * slot + (k + 0.5F) * bw, plot.Bottom - h, bw, h)
                        Using b As New SolidBrush(SeriesColor(shown(k).Key, shown(k).Value)) : g.FillRectangle(b, br) : End Using
                        If group.ShowOutline Then g.DrawRectangle(Pens.Black, br.X, br.Y, br.Width, br.Height)
                        Dim path As New GraphicsPath()
                        path.AddRectangle(br)
                        hits.Add(New KeyValuePair(Of GraphicsPath, Integer)(path, shown(k).Value))
                    Next
                Next
            End If
            If keepHits Then
                _headerRect = hr : _footerRect = fr : _legendRect = lr : _plotRect = r
                Legend.Items.Clear() : Legend.Items.AddRange(legendItems)
                group.Hits = hits
            End If
        End Sub

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Coral, Color.CadetBlue, Color.Olive}

        Private Shared Function SeriesColor(ByVal s As ChartDataSeries, ByVal i As Integer) As Color
            Return If(s.LineStyle.Color.IsEmpty, Palette(i Mod Palette.Length), s.LineStyle.Color)
        End Function
    End Class
End Namespace
