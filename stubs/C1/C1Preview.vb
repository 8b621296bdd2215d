' Stands in for ComponentOne C1Preview (C1.Win.C1Preview: C1PrintPreviewControl, C1PreviewPane): a preview over the
' Windows Forms PrintPreviewControl that shows a C1Report's Document or any PrintDocument, with a small tool bar
' (print, pages, zoom). A C1Report's pages are drawn by the pane itself, so the preview needs no printer.
' The outline, thumbnail and search panels are kept but not shown.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace C1.Win.C1Preview

    <Flags()> Public Enum C1PreviewActionFlags
        None = 0
        All = &H7FFFFFFF
    End Enum

    Public Enum ZoomModeEnum
        Custom = 0
        ActualSize = 1
        PageWidth = 2
        WholePage = 3
    End Enum

    <Flags()> Public Enum HideMarginsFlags
        None = 0
    End Enum

    <Flags()> Public Enum ShowRulersFlags
        None = 0
    End Enum

    ''' <summary>Shows a C1Report's pages as images drawn here (no printer needed); any other PrintDocument goes to
    ''' the Windows Forms PrintPreviewControl.</summary>
    Public Class C1PreviewPane
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _view As New PrintPreviewControl()
        Private ReadOnly _pages As New PagesPanel()
        Private _document As Object
        Private _zoomMode As ZoomModeEnum = ZoomModeEnum.WholePage
        Private _zoomFactor As Double = 1

        Public Sub New()
            _view.Dock = DockStyle.Fill
            _view.AutoZoom = True
            _view.Visible = False
            _pages.Dock = DockStyle.Fill
            Controls.Add(_view)
            Controls.Add(_pages)
        End Sub

        Public Property IntegrateExternalTools As Boolean
        ''' <summary>
        ''' HideMargins and ShowRulers are only stored and nothing shown changes, unlike
        ''' C1PreviewPane, which hides page margins and draws rulers as these flags say.
        ''' </summary>
        Public Property HideMargins As HideMarginsFlags
        Public Property ShowRulers As ShowRulersFlags

        ''' <summary>A C1Report, a PrintDocument, or Nothing.</summary>
        Public Property Document As Object
            Get
                Return _document
            End Get
            Set(ByVal value As Object)
                _document = value
                Dim report = TryCast(value, C1.C1Report.C1Report)
                _pages.SetReport(report)
                _pages.Visible = TypeOf value IsNot PrintDocument
                _view.Visible = TypeOf value Is PrintDocument
                _view.Document = TryCast(value, PrintDocument)
                If _view.Visible Then _view.InvalidatePreview()
                ApplyZoom()
            End Set
        End Property

        Public Property ZoomMode As ZoomModeEnum
            Get
                Return _zoomMode
            End Get
            Set(ByVal value As ZoomModeEnum)
                _zoomMode = value
                ApplyZoom()
            End Set
        End Property

        Public Property ZoomFactor As Double
            Get
                Return _zoomFactor
            End Get
            Set(ByVal value As Double)
                If value > 0 Then _zoomFactor = value
                _zoomMode = ZoomModeEnum.Custom
                ApplyZoom()
            End Set
        End Property

        Friend Property PageIndex As Integer
            Get
                Return If(_view.Visible, _view.StartPage, _pages.PageIndex)
            End Get
            Set(ByVal value As Integer)
                If _view.Visible Then _view.StartPage = Math.Max(0, value) Else _pages.PageIndex = value
            End Set
        End Property

        Friend ReadOnly Property PageCount As Integer
            Get
                Return If(_view.Visible, Integer.MaxValue, _pages.Count)
            End Get
        End Property

        Private Sub ApplyZoom()
            Select Case _zoomMode
                Case ZoomModeEnum.ActualSize : _view.Zoom = 1 : _pages.Zoom = 1
                Case ZoomModeEnum.Custom : _view.Zoom = _zoomFactor : _pages.Zoom = _zoomFactor
                ' PageWidth and WholePage share this case: a C1Report's pages are fitted to the
                ' pane's width in both, so WholePage does not bring a whole page into view as it
                ' does in C1PreviewPane, while a PrintDocument gets the PrintPreviewControl's own
                ' automatic zoom.
                Case Else : _view.AutoZoom = True : _pages.Zoom = 0
            End Select
        End Sub

        Public Sub Print()
            Dim report = TryCast(_document, C1.C1Report.C1Report)
            Dim doc = If(report IsNot Nothing, report.Document, TryCast(_document, PrintDocument))
            If doc IsNot Nothing Then doc.Print()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A report's pages one under another, each drawn when shown; Zoom 0 fits the page width.</summary>
    Friend Class PagesPanel
        Inherits Panel
        Private _report As C1.C1Report.C1Report
        Private _starts As New List(Of Integer)
        Private _zoom As Double

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.Gray
        End Sub

        Public Sub SetReport(ByVal report As C1.C1Report.C1Report)
            _report = report
            _starts = If(report Is Nothing, New List(Of Integer), report.PageStarts())
            Relayout()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _starts.Count
            End Get
        End Property

        Public Property Zoom As Double
            Get
                Return If(_zoom > 0, _zoom, Math.Max(0.1, (ClientSize.Width - 30) / 850.0))
            End Get
            Set(ByVal value As Double)
                _zoom = value
                Relayout()
            End Set
        End Property

        Private ReadOnly Property PageHeight As Integer
            Get
                ' Pages are always drawn letter size, 850 by 1100 hundredths of an inch, whatever
                ' the report's paper, unlike C1PreviewPane, which shows each page at its
                ' document's size.
                Return CInt(1100 * Zoom) + 10
            End Get
        End Property

        Public Property PageIndex As Integer
            Get
                Return Math.Min(Math.Max(0, _starts.Count - 1), -AutoScrollPosition.Y \ Math.Max(1, PageHeight))
            End Get
            Set(ByVal value As Integer)
                value = Math.Max(0, Math.Min(_starts.Count - 1, value))
                AutoScrollPosition = New Point(-AutoScrollPosition.X, value * PageHeight)
                Invalidate()
            End Set
        End Property

        Private Sub Relayout()
            AutoScrollMinSize = New Size(CInt(850 * Zoom) + 20, _starts.Count * PageHeight + 10)
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            If _zoom <= 0 Then Relayout()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim z = CSng(Zoom)
            For i As Integer = 0 To _starts.Count - 1
                Dim r As New Rectangle(10 + AutoScrollPosition.X, 10 + i * PageHeight + AutoScrollPosition.Y, CInt(850 * z), CInt(1100 * z))
                If Not r.IntersectsWith(e.ClipRectangle) Then Continue For
                e.Graphics.FillRectangle(Brushes.White, r)
                Dim st = e.Graphics.Save()
                e.Graphics.TranslateTransform(r.X, r.Y)
                e.Graphics.ScaleTransform(z, z)
                C1.C1Report.ReportDocument.DrawPage(_report, e.Graphics, New Rectangle(0, 0, 850, 1100), _starts(i))
                e.Graphics.Restore(st)
            Next
        End Sub
    End Class

    Public Class C1PrintPreviewControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _pane As New C1PreviewPane()
        Private ReadOnly _toolBars As New C1PreviewToolBars()
        Private ReadOnly _strip As New ToolStrip()

        Public Sub New()
            _pane.Dock = DockStyle.Fill
            Controls.Add(_pane)
            With _toolBars
                .File.Print.Text = "Print" : .Zoom.ZoomIn.Text = "+" : .Zoom.ZoomOut.Text = "-"
                .Navigation.GoFirst.Text = "|<" : .Navigation.GoPrev.Text = "<" : .Navigation.GoNext.Text = ">" : .Navigation.GoLast.Text = ">|"
                ' Only Print, the four page moves and zoom in and out reach the strip; the other
                ' tool bar buttons, the page labels and every ToolTip string are never shown,
                ' unlike C1PrintPreviewControl, whose tool bars show them.
                _strip.Items.AddRange(New ToolStripItem() {.File.Print, .Navigation.GoFirst, .Navigation.GoPrev, .Navigation.GoNext, .Navigation.GoLast, .Zoom.ZoomIn, .Zoom.ZoomOut})
                AddHandler .File.Print.Click, Sub() _pane.Print()
                AddHandler .Navigation.GoFirst.Click, Sub() _pane.PageIndex = 0
                AddHandler .Navigation.GoPrev.Click, Sub() _pane.PageIndex -= 1
                AddHandler .Navigation.GoNext.Click, Sub() _pane.PageIndex += 1
                AddHandler .Navigation.GoLast.Click, Sub() _pane.PageIndex = _pane.PageCount - 1
                AddHandler .Zoom.ZoomIn.Click, Sub() _pane.ZoomFactor = _pane.ZoomFactor * 1.25
                AddHandler .Zoom.ZoomOut.Click, Sub() _pane.ZoomFactor = _pane.ZoomFactor / 1.25
            End With
            _strip.Dock = DockStyle.Top
            Controls.Add(_strip)
        End Sub

        Public ReadOnly Property PreviewPane As C1PreviewPane
            Get
                Return _pane
            End Get
        End Property

        Public ReadOnly Property ToolBars As C1PreviewToolBars
            Get
                Return _toolBars
            End Get
        End Property

        Public Property Document As Object
            Get
                Return _pane.Document
            End Get
            Set(ByVal value As Object)
                _pane.Document = value
            End Set
        End Property

        ''' <summary>
        ''' AvailablePreviewActions and NavigationPanelVisible are only stored and change neither
        ''' the buttons nor the panels, unlike C1PrintPreviewControl, where they limit the actions
        ''' offered and show the navigation panel.
        ''' </summary>
        Public Property AvailablePreviewActions As C1PreviewActionFlags = C1PreviewActionFlags.All
        Public Property NavigationPanelVisible As Boolean
        Public ReadOnly Property PreviewOutlineView As New C1PreviewOutlineView()
        Public ReadOnly Property PreviewThumbnailView As New C1PreviewThumbnailView()
        Public ReadOnly Property PreviewTextSearchPanel As New C1PreviewTextSearchPanel()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1PreviewOutlineView
        Inherits Panel
    End Class

    Public Class C1PreviewThumbnailView
        Inherits Panel
        Public Property UseImageAsThumbnail As Boolean
    End Class

    Public Class C1PreviewTextSearchPanel
        Inherits Panel
    End Class

    Public Class C1PreviewToolBars
        Public ReadOnly Property File As New FileToolBar()
        Public ReadOnly Property Navigation As New NavigationToolBar()
        Public ReadOnly Property Page As New PageToolBar()
        Public ReadOnly Property Text As New TextToolBar()
        Public ReadOnly Property Zoom As New ZoomToolBar()
    End Class

    Public Class FileToolBar
        Public ReadOnly Property Open As New ToolStripButton()
        Public ReadOnly Property Save As New ToolStripButton()
        Public ReadOnly Property Print As New ToolStripButton()
        Public ReadOnly Property PageSetup As New ToolStripButton()
        Public ReadOnly Property Reflow As New ToolStripButton()
        Public Property ToolTipPageSetup As String
        Public Property ToolTipPrint As String
        Public Property ToolTipReflow As String
    End Class

    Public Class NavigationToolBar
        Public ReadOnly Property GoFirst As New ToolStripButton()
        Public ReadOnly Property GoLast As New ToolStripButton()
        Public ReadOnly Property GoNext As New ToolStripButton()
        Public ReadOnly Property GoPrev As New ToolStripButton()
        Public ReadOnly Property HistoryNext As New ToolStripButton()
        Public ReadOnly Property HistoryPrev As New ToolStripButton()
        Public ReadOnly Property LblOfPages As New ToolStripLabel()
        Public ReadOnly Property LblPage As New ToolStripLabel()
        Public Property ToolTipGoToFirstPage As String
        Public Property ToolTipGoToLastPage As String
        Public Property ToolTipGoToNextPage As String
        Public Property ToolTipGoToPrevPage As String
        Public Property ToolTipHistoryNext As String
        Public Property ToolTipHistoryPrev As String
        Public Property ToolTipPageNo As String
    End Class

    Public Class PageToolBar
        Public ReadOnly Property Continuous As New ToolStripButton()
        Public ReadOnly Property Facing As New ToolStripButton()
        Public ReadOnly Property FacingContinuous As New ToolStripButton()
        Public ReadOnly Property [Single] As New ToolStripButton()
        Public Property ToolTipViewContinuous As String
        Public Property ToolTipViewFacing As String
        Public Property ToolTipViewFacingContinuous As String
        Public Property ToolTipViewSinglePage As String
    End Class

    Public Class TextToolBar
        Public ReadOnly Property Find As New ToolStripButton()
        Public ReadOnly Property Hand As New ToolStripButton()
        Public ReadOnly Property SelectText As New ToolStripButton()
        Public Property ToolTipFind As String
        Public Property ToolTipToolHand As String
        Public Property ToolTipToolTextSelect As String
    End Class

    Public Class ZoomToolBar
        Public ReadOnly Property ZoomIn As New ToolStripButton()
        Public ReadOnly Property ZoomOut As New ToolStripButton()
        Public ReadOnly Property ZoomInTool As New ToolStripMenuItem()
        Public ReadOnly Property ZoomOutTool As New ToolStripMenuItem()
        Public ReadOnly Property ZoomTool As New ToolStripDropDownButton()
        Public Property ToolTipToolZoomIn As String
        Public Property ToolTipToolZoomOut As String
        Public Property ToolTipZoomFactor As String
        Public Property ToolTipZoomIn As String
        Public Property ToolTipZoomOut As String
        Public Property ToolTipZoomTool As String
    End Class
End Namespace
