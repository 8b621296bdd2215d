' Stands in for ComponentOne C1Excel (C1.C1Excel: C1XLBook, XLSheet, XLCell): reads a workbook (.xls or .xlsx)
' through the ExcelDataReader package into plain sheets of cells.
Imports System.ComponentModel
Imports System.IO

Namespace C1.C1Excel

    Public Class C1XLBook
        Inherits Component

        Private ReadOnly _sheets As New XLSheetCollection()

        Public ReadOnly Property Sheets As XLSheetCollection
            Get
                Return _sheets
            End Get
        End Property

        Public Sub Load(ByVal fileName As String)
            _sheets.List.Clear()
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using reader = ExcelDataReader.ExcelReaderFactory.CreateReader(fs)
                    Do
                        Dim sheet As New XLSheet(reader.Name)
                        Do While reader.Read()
                            Dim cells(reader.FieldCount - 1) As Object
                            For i As Integer = 0 To reader.FieldCount - 1
                                cells(i) = reader.GetValue(i)
                            Next
                            sheet.Data.Add(cells)
                        Loop
                        _sheets.List.Add(sheet)
                    Loop While reader.NextResult()
                End Using
            End Using
        End Sub
    End Class

    Public Class XLSheetCollection
        Friend ReadOnly List As New List(Of XLSheet)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As XLSheet
            Get
                Return List(index)
            End Get
        End Property
    End Class

    Public Class XLSheet
        Friend ReadOnly Data As New List(Of Object())
        Private ReadOnly _name As String

        Friend Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        ''' <summary>
        ''' Rows and Columns give only a count, worked out again on each call, whereas C1Excel gives
        ''' row and column collections.
        ''' </summary>
        Public ReadOnly Property Rows As XLCount
            Get
                Return New XLCount(Data.Count)
            End Get
        End Property

        Public ReadOnly Property Columns As XLCount
            Get
                Return New XLCount(If(Data.Count = 0, 0, Data.Max(Function(r) r.Length)))
            End Get
        End Property

        ''' <summary>Nothing where the cell is empty or outside the sheet.</summary>
        Public Function GetCell(ByVal row As Integer, ByVal col As Integer) As XLCell
            If row < 0 OrElse row >= Data.Count OrElse col < 0 OrElse col >= Data(row).Length Then Return Nothing
            Dim v = Data(row)(col)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            Return New XLCell(v)
        End Function
    End Class

    Public Class XLCount
        Private ReadOnly _count As Integer

        Friend Sub New(ByVal count As Integer)
            _count = count
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _count
            End Get
        End Property
    End Class

    Public Class XLCell
        Public Property Value As Object

        Friend Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class
End Namespace
