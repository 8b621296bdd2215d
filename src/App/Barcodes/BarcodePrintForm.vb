' Loads Retail rows into the Barcode1 dataset when the form opens, lets the user set a ToPrint
' count on each row, and builds a label dataset from those counts. The caller sets RetailId before
' the form loads to limit rows to one DEPARTMENT. The count buttons write the ToPrint column,
' which Button1_Click later reads to expand each row into that many copies in SolvaRex1 before
' passing the dataset to BarcodeLabelForm.
Option Strict On
Imports System.Windows.Forms.DataGridView
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms
Imports System.Data.OleDb


Namespace App.Barcodes
Public Class BarcodePrintForm
    ''' <summary>
    ''' Zero loads every Retail row; any other value is matched against DEPARTMENT, so it must be
    ''' set before the Load event runs.
    ''' </summary>
    Public RetailId As Integer = 0
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub RetailBarcodes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SearchExpression As String
        SearchExpression = "SELECT   Retail.Part_Number, Retail.Description, Retail.Retail_ID, Retail.Price, Retail.QtyonHand FROM Retail"
        ' The unfiltered query takes five columns with no ordering, while the filtered one also
        ' pulls every column and orders by Retail_ID.
        If RetailId = 0 Then

        Else
            SearchExpression = "SELECT        Retail.*, Retail.Part_Number, Retail.Description, Retail.Price, Retail" & _
            ".QtyonHand,  Retail.Price2, Retail.mCost FROM  Retail "
            SearchExpression += "WHERE        " & _
             "   DEPARTMENT= " & RetailId & " ORDER BY Retail_ID"

            SearchExpression += " "
        End If
        OleDbDataAdapter1.SelectCommand.CommandText = SearchExpression
        Me.OleDbDataAdapter1.Fill(Me.Barcode1)
    End Sub

    Private Sub Print(ByVal BC As Global.SolvaRex.SolvaRexDataSet)
    End Sub

    Private Sub ShowBarcodes()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SolvaRex1.Clear()
        Dim Total As Integer = 0

        ' Rows with a null ToPrint are skipped, and a count of zero or less runs the inner loop no
        ' times; a count of 3 adds three identical rows.
        For Each Row As Global.SolvaRex.SolvaRexDataSet.RetailRow In Barcode1.Retail.Rows

            If Row.IsToPrintNull = False Then

                For i = 0 To Row.ToPrint - 1

                    Dim NewRow As Global.SolvaRex.SolvaRexDataSet.RetailRow
                    NewRow = SolvaRex1.Retail.NewRetailRow()
                    NewRow.Cost = Row.Cost
                    NewRow.Description = Row.Description
                    NewRow.Part_Number = Row.Part_Number
                    SolvaRex1.Retail.AddRetailRow(NewRow)
                Next
            End If


        Next

        Dim MYBC As Global.App.Labels.BarcodeLabelForm = New Global.App.Labels.BarcodeLabelForm
        MYBC._retailSource = SolvaRex1


        MYBC.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In Barcode1.Retail.Rows
            ' Non-numeric text is reset to 0 in the box itself, so every row then gets 0.
            If Not IsNumeric(tbToPrint.Text) Then tbToPrint.Text = "0"
            row.ToPrint = CInt(tbToPrint.Text)
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Find needs an exact Description match; on no match it returns -1 and the current
        ' position is left unchanged.
        Dim index As Integer = RetailBindingSource.Find("Description", tbSearch.Text)
        If index >= 0 Then
            RetailBindingSource.Position = index
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In Barcode1.Retail.Rows
            row.ToPrint = 0
        Next
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        For Each row As Global.SolvaRex.SolvaRexDataSet.RetailRow In Barcode1.Retail.Rows
            ' A null quantity is written back to the row as 0, so QtyonHand itself changes, not
            ' only ToPrint.
            If row.IsQtyonHandNull Then
                row.QtyonHand = 0
            End If
            row.ToPrint = row.QtyonHand
        Next
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub
End Class
End Namespace
