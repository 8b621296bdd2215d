' Stands in for ComponentOne C1FlexGrid (C1.Win.C1FlexGrid): a grid over the Windows Forms DataGridView that shows and
' edits its DataSource's rows, with the C1 numbering (row 0 is the header row, column 0 the fixed row-header column),
' a ColumnInfo that names, titles, sizes and hides columns, and the events the program handles. Subtotal sorts the
' rows by the group column; bound rows get no node rows, so Row.IsNode is False.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace C1.Win.C1FlexGrid

    Public Enum AllowDraggingEnum
        None = 0
        Columns = 1
        Rows = 2
        Both = 3
    End Enum

    Public Enum AllowMergingEnum
        None = 0
        Nodes = 7
    End Enum

    Public Enum SelectionModeEnum
        [Default] = 0
        Cell = 1
        CellRange = 2
        Row = 3
        RowRange = 4
        Column = 5
        ColumnRange = 6
        ListBox = 7
    End Enum

    <Flags()> Public Enum SortFlags
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum AggregateEnum
        None = 0
        Clear = 1
        Sum = 2
    End Enum

    <Flags()> Public Enum TreeStyleFlags
        None = 0
        Lines = 1
        Symbols = 2
        Leaf = 8
    End Enum

    Public Enum CheckEnum
        None = 0
        Checked = 1
        Unchecked = 2
    End Enum

    Public Structure CellRange
        Public r1 As Integer
        Public c1 As Integer
        Public r2 As Integer
        Public c2 As Integer
    End Structure

    Public Class RowColEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        Public Property Cancel As Boolean

        Public Sub New(ByVal row As Integer, ByVal col As Integer)
            Me.Row = row
            Me.Col = col
        End Sub
    End Class

    Public Class RangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldRange As CellRange
        Public ReadOnly Property NewRange As CellRange
        Public Property Cancel As Boolean

        Public Sub New(ByVal oldRange As CellRange, ByVal newRange As CellRange)
            Me.OldRange = oldRange
            Me.NewRange = newRange
        End Sub
    End Class

    Public Class OwnerDrawCellEventArgs
        Inherits EventArgs
        Private ReadOnly _e As DataGridViewCellPaintingEventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer

        Friend Sub New(ByVal e As DataGridViewCellPaintingEventArgs)
            _e = e
            Row = e.RowIndex + 1
            Col = e.ColumnIndex + 1
        End Sub

        Public ReadOnly Property Graphics As Graphics
            Get
                Return _e.Graphics
            End Get
        End Property

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return _e.CellBounds
            End Get
        End Property

        Public Sub DrawCell()
            _e.Paint(_e.ClipBounds, DataGridViewPaintParts.All)
            _e.Handled = True
        End Sub
    End Class

    Public Class Node
        Public Property Level As Integer
    End Class

    Public Class Row
        Private ReadOnly _grid As C1FlexGrid
        Private ReadOnly _index As Integer

        Friend Sub New(ByVal grid As C1FlexGrid, ByVal index As Integer)
            _grid = grid
            _index = index
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return _index
            End Get
        End Property

        ''' <summary>Pixels from the grid's top, not scrolled: row 0 is the header.</summary>
        Public ReadOnly Property Top As Integer
            Get
                If _index = 0 Then Return 0
                Return _grid.ColumnHeadersHeight + (_index - 1) * _grid.RowTemplate.Height
            End Get
        End Property

        Public ReadOnly Property IsNode As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property Node As Node
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class RowCollection
        Private ReadOnly _grid As C1FlexGrid

        Friend Sub New(ByVal grid As C1FlexGrid)
            _grid = grid
        End Sub

        ''' <summary>Data rows plus the header row. Set on an unbound grid only.</summary>
        Public Property Count As Integer
            Get
                Return _grid.BaseRows.Count + 1
            End Get
            Set(ByVal value As Integer)
                If _grid.DataSource Is Nothing AndAlso _grid.ColumnCount > 0 Then _grid.RowCount = Math.Max(0, value - 1)
            End Set
        End Property

        Public Property DefaultSize As Integer
            Get
                Return _grid.RowTemplate.Height
            End Get
            Set(ByVal value As Integer)
                _grid.RowTemplate.Height = value
                For Each r As DataGridViewRow In _grid.BaseRows
                    r.Height = value
                Next
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return New Row(_grid, index)
            End Get
        End Property
    End Class

    Public Class Column
        Private ReadOnly _grid As C1FlexGrid
        Private ReadOnly _col As DataGridViewColumn

        Friend Sub New(ByVal grid As C1FlexGrid, ByVal col As DataGridViewColumn)
            _grid = grid
            _col = col
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return If(_col Is Nothing, 0, _col.Index + 1)
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return If(_col Is Nothing, "", If(String.IsNullOrEmpty(_col.DataPropertyName), _col.Name, _col.DataPropertyName))
            End Get
        End Property

        Public Property Caption As String
            Get
                Return If(_col Is Nothing, "", _col.HeaderText)
            End Get
            Set(ByVal value As String)
                If _col IsNot Nothing Then _col.HeaderText = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return If(_col Is Nothing, _grid.RowHeadersVisible, _col.Visible)
            End Get
            Set(ByVal value As Boolean)
                If _col Is Nothing Then _grid.RowHeadersVisible = value Else _col.Visible = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return If(_col Is Nothing, _grid.RowHeadersWidth, _col.Width)
            End Get
            Set(ByVal value As Integer)
                If _col Is Nothing Then _grid.RowHeadersWidth = Math.Max(4, value) Else _col.Width = Math.Max(2, value)
            End Set
        End Property

        ''' <summary>Pixels from the grid's left edge, not scrolled.</summary>
        Public ReadOnly Property Left As Integer
            Get
                If _col Is Nothing Then Return 0
                Dim x = If(_grid.RowHeadersVisible, _grid.RowHeadersWidth, 0)
                For Each c As DataGridViewColumn In _grid.Columns
                    If c.Visible AndAlso c.DisplayIndex < _col.DisplayIndex Then x += c.Width
                Next
                Return x
            End Get
        End Property
    End Class

    Public Class ColumnCollection
        Private ReadOnly _grid As C1FlexGrid

        Friend Sub New(ByVal grid As C1FlexGrid)
            _grid = grid
        End Sub

        ''' <summary>
        ''' This count can only be read here, whereas C1FlexGrid's Cols.Count can also be set to add
        ''' or remove columns.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return _grid.Columns.Count + 1
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return New Column(_grid, If(index = 0, Nothing, _grid.Columns(index - 1)))
            End Get
        End Property

        ''' <summary>The column bound to (or named) that field; Nothing when there is none.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Column
            Get
                Dim c = _grid.FindColumn(name)
                Return If(c Is Nothing, Nothing, New Column(_grid, c))
            End Get
        End Property
    End Class

    Public Class GridTree
        Public Property Column As Integer
        Public Property Style As TreeStyleFlags
        Public Property Indent As Integer = 15
    End Class

    Public Class C1FlexGrid
        Inherits DataGridView

        Private ReadOnly _rows As RowCollection
        Private ReadOnly _cols As ColumnCollection
        Private _columnInfo As String
        Private _selectionMode As SelectionModeEnum
        Private _lastRange As CellRange
        Private _mouse As Point
        Private _autoGenerate As Boolean = True

        Public Event AfterRowColChange As EventHandler(Of RangeEventArgs)
        Public Event SelChange As EventHandler
        Public Event CellChanged As EventHandler(Of RowColEventArgs)
        Public Event CellChecked As EventHandler(Of RowColEventArgs)
        Public Event OwnerDrawCell As EventHandler(Of OwnerDrawCellEventArgs)

        Public Sub New()
            _rows = New RowCollection(Me)
            _cols = New ColumnCollection(Me)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            RowHeadersWidth = 20
            _lastRange = New CellRange With {.r1 = -1, .c1 = -1, .r2 = -1, .c2 = -1}
        End Sub

        ''' <summary>
        ''' AllowDragging, AllowMerging and StyleInfo are only stored, and nothing in this stub
        ''' reads them, whereas C1FlexGrid applies them to dragging, cell merging and cell styles.
        ''' </summary>
        Public Property AllowDragging As AllowDraggingEnum
        Public Property AllowMerging As AllowMergingEnum
        Public Property StyleInfo As String
        Public Property ExtendLastCol As Boolean
        ''' <summary>
        ''' The Tree settings are only stored and no outline is drawn, whereas C1FlexGrid draws its
        ''' tree in the given column.
        ''' </summary>
        Public ReadOnly Property Tree As New GridTree()

        Public Shadows ReadOnly Property Rows As RowCollection
            Get
                Return _rows
            End Get
        End Property

        Friend ReadOnly Property BaseRows As DataGridViewRowCollection
            Get
                Return MyBase.Rows
            End Get
        End Property

        Public ReadOnly Property Cols As ColumnCollection
            Get
                Return _cols
            End Get
        End Property

        Public Property AllowEditing As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(ByVal value As Boolean)
                [ReadOnly] = Not value
            End Set
        End Property

        Public Shadows Property SelectionMode As SelectionModeEnum
            Get
                Return _selectionMode
            End Get
            Set(ByVal value As SelectionModeEnum)
                _selectionMode = value
                Select Case value
                    Case SelectionModeEnum.Row, SelectionModeEnum.RowRange, SelectionModeEnum.ListBox
                        MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    ' Column and ColumnRange fall back to cell selection, so a click picks one
                    ' cell, whereas C1FlexGrid selects whole columns in these modes.
                    Case SelectionModeEnum.Column, SelectionModeEnum.ColumnRange
                        MyBase.SelectionMode = DataGridViewSelectionMode.CellSelect
                    Case Else
                        MyBase.SelectionMode = DataGridViewSelectionMode.CellSelect
                End Select
                MultiSelect = value <> SelectionModeEnum.Row AndAlso value <> SelectionModeEnum.Cell
            End Set
        End Property

        ''' <summary>Column layout as "n{Name:"field";Caption:"text";Width:w;Visible:False;DataType:System.Boolean;}"
        ''' entries; applied whenever the data is bound.</summary>
        Public Property ColumnInfo As String
            Get
                Return _columnInfo
            End Get
            Set(ByVal value As String)
                _columnInfo = value
                AutoGenerateColumns = _autoGenerate
                ApplyColumnInfo()
            End Set
        End Property

        ''' <summary>False takes the columns from ColumnInfo; with no named column there, the data's own columns show.</summary>
        Public Shadows Property AutoGenerateColumns As Boolean
            Get
                Return _autoGenerate
            End Get
            Set(ByVal value As Boolean)
                _autoGenerate = value
                MyBase.AutoGenerateColumns = value OrElse String.IsNullOrEmpty(_columnInfo) OrElse Not _columnInfo.Contains("Name:")
            End Set
        End Property

        ''' <summary>The current data row (1 and up), or -1.</summary>
        Public Property Row As Integer
            Get
                Return If(CurrentCell Is Nothing, -1, CurrentCell.RowIndex + 1)
            End Get
            Set(ByVal value As Integer)
                [Select](value, If(CurrentCell Is Nothing, 0, CurrentCell.ColumnIndex + 1))
            End Set
        End Property

        Public Property Col As Integer
            Get
                Return If(CurrentCell Is Nothing, -1, CurrentCell.ColumnIndex + 1)
            End Get
            Set(ByVal value As Integer)
                [Select](Row, value)
            End Set
        End Property

        Public Property TopRow As Integer
            Get
                Return FirstDisplayedScrollingRowIndex + 1
            End Get
            Set(ByVal value As Integer)
                If value >= 1 AndAlso value <= MyBase.Rows.Count AndAlso MyBase.Rows(value - 1).Visible Then FirstDisplayedScrollingRowIndex = value - 1
            End Set
        End Property

        ''' <summary>
        ''' This is always the single current cell, with all four values -1 when there is none,
        ''' whereas C1FlexGrid's Selection spans the whole selected range.
        ''' </summary>
        Public ReadOnly Property Selection As CellRange
            Get
                Return New CellRange With {.r1 = Row, .c1 = Col, .r2 = Row, .c2 = Col}
            End Get
        End Property

        ''' <summary>The row under the mouse: 0 for the header row, -1 outside the rows.</summary>
        Public ReadOnly Property MouseRow As Integer
            Get
                Dim h = HitTest(_mouse.X, _mouse.Y)
                If h.Type = DataGridViewHitTestType.ColumnHeader Then Return 0
                Return If(h.RowIndex < 0, -1, h.RowIndex + 1)
            End Get
        End Property

        Public ReadOnly Property ScrollPosition As Point
            Get
                Return New Point(-HorizontalScrollingOffset, -Math.Max(0, FirstDisplayedScrollingRowIndex) * RowTemplate.Height)
            End Get
        End Property

        Public ReadOnly Property SortColumn As Column
            Get
                Return If(SortedColumn Is Nothing, Nothing, New Column(Me, SortedColumn))
            End Get
        End Property

        Public Overloads Sub Sort(ByVal flags As SortFlags, ByVal col As Integer)
            If col < 1 OrElse col > Columns.Count Then Return
            MyBase.Sort(Columns(col - 1), If((flags And SortFlags.Descending) <> 0, ListSortDirection.Descending, ListSortDirection.Ascending))
        End Sub

        Public Overloads Sub [Select](ByVal row As Integer, ByVal col As Integer)
            If row < 1 OrElse row > MyBase.Rows.Count Then Return
            Dim c = If(col >= 1 AndAlso col <= Columns.Count AndAlso Columns(col - 1).Visible, Columns(col - 1), Columns.GetFirstColumn(DataGridViewElementStates.Visible))
            If c Is Nothing Then Return
            CurrentCell = MyBase.Rows(row - 1).Cells(c.Index)
        End Sub

        Public Sub StartEditing(ByVal row As Integer, ByVal col As Integer)
            [Select](row, col)
            BeginEdit(True)
        End Sub

        Public Function GetData(ByVal row As Integer, ByVal col As Integer) As Object
            If col < 1 OrElse col > Columns.Count Then Return Nothing
            If row = 0 Then Return Columns(col - 1).HeaderText
            Return MyBase.Rows(row - 1).Cells(col - 1).Value
        End Function

        Public Function GetData(ByVal row As Integer, ByVal colName As String) As Object
            Return GetData(row, _cols(colName).Index)
        End Function

        Public Sub SetData(ByVal row As Integer, ByVal col As Integer, ByVal value As Object)
            If row = 0 Then
                Columns(col - 1).HeaderText = CStr(value)
            Else
                MyBase.Rows(row - 1).Cells(col - 1).Value = value
            End If
        End Sub

        Public Sub SetData(ByVal row As Integer, ByVal colName As String, ByVal value As Object)
            SetData(row, _cols(colName).Index, value)
        End Sub

        Public Function GetCellCheck(ByVal row As Integer, ByVal col As Integer) As CheckEnum
            Dim v = GetData(row, col)
            If TypeOf v Is Boolean Then Return If(CBool(v), CheckEnum.Checked, CheckEnum.Unchecked)
            Return CheckEnum.None
        End Function

        Public Sub SetCellCheck(ByVal row As Integer, ByVal col As Integer, ByVal check As CheckEnum)
            ' CheckEnum.None writes False here, the same as Unchecked, whereas C1FlexGrid takes
            ' the check box off the cell.
            SetData(row, col, check = CheckEnum.Checked)
        End Sub

        ''' <summary>Brings the rows of each group (equal values in groupOn) together by sorting on that column.</summary>
        Public Sub Subtotal(ByVal aggregate As AggregateEnum, ByVal level As Integer, ByVal groupOn As Integer, ByVal totalOn As Integer, ByVal caption As String)
            ' This only sorts: level, totalOn and caption are ignored and no total rows are added,
            ' whereas C1FlexGrid leaves the order as it is and inserts a node row with the
            ' aggregate after each run of equal values. Clear does nothing here, where C1FlexGrid
            ' removes those rows.
            If aggregate <> AggregateEnum.Clear Then Sort(SortFlags.Ascending, groupOn)
        End Sub

        Friend Function FindColumn(ByVal name As String) As DataGridViewColumn
            For Each c As DataGridViewColumn In Columns
                If String.Equals(c.DataPropertyName, name, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Private Sub ApplyColumnInfo()
            If String.IsNullOrEmpty(_columnInfo) Then Return
            For Each m As Match In Regex.Matches(_columnInfo, "(\d+)\{([^}]*)\}")
                Dim body = m.Groups(2).Value
                Dim nm = Regex.Match(body, "Name:""([^""]*)""")
                If Not nm.Success Then Continue For
                Dim c = FindColumn(nm.Groups(1).Value)
                If c Is Nothing AndAlso Not MyBase.AutoGenerateColumns Then
                    c = If(body.Contains("DataType:System.Boolean"), DirectCast(New DataGridViewCheckBoxColumn(), DataGridViewColumn), New DataGridViewTextBoxColumn())
                    c.Name = nm.Groups(1).Value
                    c.DataPropertyName = nm.Groups(1).Value
                    Columns.Add(c)
                End If
                If c Is Nothing Then Continue For
                Dim cap = Regex.Match(body, "Caption:""([^""]*)""")
                If cap.Success Then c.HeaderText = cap.Groups(1).Value
                Dim w = Regex.Match(body, "Width:(\d+)")
                If w.Success Then c.Width = Math.Max(2, CInt(w.Groups(1).Value))
                If body.Contains("Visible:False") Then c.Visible = False
                c.DisplayIndex = Math.Min(Columns.Count - 1, Math.Max(0, CInt(m.Groups(1).Value) - 1))
            Next
        End Sub

        Protected Overrides Sub OnDataBindingComplete(ByVal e As DataGridViewBindingCompleteEventArgs)
            ApplyColumnInfo()
            If ExtendLastCol Then
                Dim last = Columns.GetLastColumn(DataGridViewElementStates.Visible, DataGridViewElementStates.None)
                If last IsNot Nothing Then last.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If
            For Each r As DataGridViewRow In MyBase.Rows
                r.Height = RowTemplate.Height
            Next
            MyBase.OnDataBindingComplete(e)
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            Dim now = Selection
            Dim old = _lastRange
            _lastRange = now
            RaiseEvent AfterRowColChange(Me, New RangeEventArgs(old, now))
        End Sub

        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            MyBase.OnSelectionChanged(e)
            RaiseEvent SelChange(Me, e)
        End Sub

        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then RaiseEvent CellChanged(Me, New RowColEventArgs(e.RowIndex + 1, e.ColumnIndex + 1))
        End Sub

        ''' <summary>A ticked or cleared check box is written through at once and reported as CellChecked.</summary>
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewCheckBoxCell Then
                CommitEdit(DataGridViewDataErrorContexts.Commit)
                RaiseEvent CellChecked(Me, New RowColEventArgs(CurrentCell.RowIndex + 1, CurrentCell.ColumnIndex + 1))
            End If
        End Sub

        Protected Overrides Sub OnCellPainting(ByVal e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            ' This is raised for every data cell not already handled and never for header cells,
            ' whereas C1FlexGrid raises OwnerDrawCell only when its DrawMode is OwnerDraw, and for
            ' fixed cells too.
            If Not e.Handled AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then RaiseEvent OwnerDrawCell(Me, New OwnerDrawCellEventArgs(e))
        End Sub

        ''' <summary>KeyDown comes before the grid's own key handling, which a handler stops with e.Handled.</summary>
        Public Shadows Event KeyDown As KeyEventHandler

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
            If Not e.Handled Then MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            _mouse = e.Location
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            _mouse = e.Location
            MyBase.OnMouseDown(e)
        End Sub
    End Class
End Namespace
