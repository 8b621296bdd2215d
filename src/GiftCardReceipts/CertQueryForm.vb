' Prints a gift card receipt for one transaction number, taken from the row selected on the form.
' Loading the form first checks screen access and closes the form when access is denied.
' PrintReceipt picks the report layout from the session state and loads the transaction and
' certificate rows into a fresh dataset. It then computes running balances, sets margins, the
' picture and the header text, renders the report and sends it to the printer named in the
' session. SetReceiptPicture is called from PrintReceipt after the data is loaded and before
' rendering.
Imports System.Data.OleDb
Imports C1.C1Report
Imports SolvaRex
Imports Utilities
Namespace GiftCardReceipts
Public Class CertQueryForm
    Private Sub Gift_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the check passes, records for client 0 are merged into the form's dataset;
        ' otherwise the form closes while it is still loading.
        If AppointmentUtilities.CheckScreenAccess("SELECT * FROM Cloud_Certificates WHERE Trans='USED'", Nothing) Then
            SolvaRex.Merge(AppointmentUtilities.LoadRecordsForClient(0))
        Else
            Me.Close()
        End If
    End Sub
    Public Sub SetReceiptPicture(ByVal ShowPic As Boolean, ByVal ImgPath As String, ByVal ImgSize As Double, ByVal AlightImg As Integer, ByVal Gift As C1.C1Report.C1Report)
        'logic to set image
        Dim printheight As Integer = Gift.Fields("Picture") _
                                            .Subreport.Fields("Picture").Height
        If ShowPic = True Then
            Gift.Fields("Picture").Visible = True
            Gift.Fields("Picture") _
                        .Subreport.Fields("Picture") _
                        .Picture = ImgPath
            Gift.Fields("Picture") _
                        .Subreport.Fields("Picture") _
                        .Height = ImgSize * printheight
            ' A value of 0 aligns the picture to the right top; any other value aligns it to the
            ' left top.
            If AlightImg = 0 Then
                Gift.Fields("Picture") _
                .Subreport.Fields("Picture") _
                .PictureAlign = C1.C1Report.PictureAlignEnum.RightTop
            Else
                Gift.Fields("Picture") _
                .Subreport.Fields("Picture") _
                .PictureAlign = C1.C1Report.PictureAlignEnum.LeftTop
            End If
        Else
            ' Only the outer field is hidden here; the inner picture, height and alignment keep
            ' whatever they were set to before.
            Gift.Fields("Picture").Visible = False
        End If
    End Sub
    Public Sub PrintReceipt(ByVal id As Integer)
        ' Archived takes priority over reviewed; when neither is set, the report already assigned
        ' to GiftCardReceipt stays in use.
        If Session.AppState.IsReviewed = True Or Session.AppState.IsArchived = True Then
            If Session.AppState.IsArchived = True Then
                GiftCardReceipt = GiftCardReceipt582
            Else
                GiftCardReceipt = GiftCardReceipt58
            End If
        End If
        Dim vouch As New SolvaRexDataSet
        vouch.Merge(AppointmentUtilities.LoadRecordsForClient(id))
        Dim sql As String = "SELECT * FROM UnifiedTransV201"
        sql = sql & " WHERE TransNum=" & id
        sql &= " ORDER BY TransID DESC"
        Dim da As New OleDbDataAdapter(sql, dbconn)
        ' Clearing before each Fill makes the table hold only the rows this query returns,
        ' whatever the earlier merge put there.
        vouch.Transactions.Clear()
        da.Fill(vouch, "Transactions")
        sql = "SELECT * FROM CertQuery WHERE TransNum=" & id
        da = New OleDbDataAdapter(sql, dbconn)
        vouch.CertQuery.Clear()
        da.Fill(vouch, "CertQuery")

        ' The first pass totals all amounts so the second pass can count the balance down from the
        ' newest row.
        Dim amt As Double = 0
        Dim cntr As Integer = 0
        For Each appts As SolvaRexDataSet.ValroLixRow In vouch.Transactions.Rows
            amt = amt + appts.Amount
        Next
        For Each appts As SolvaRexDataSet.ValroLixRow In vouch.Transactions.Rows
            appts.Description = appts.Fname & " " & appts.Lname
            ' Newest first: the balance is set before subtracting, so each row shows what was left after it.
            ' For example, a redemption of -20 after a purchase of 50 gives balances 30 and 50.
            appts.Balance = amt
            amt = amt - appts.Amount
        Next
        ' The factor 1440 turns the offset settings, read as inches, into twips, the unit of the
        ' layout margins; an offset of 0.25 gives 360.
        GiftCardReceipt.Layout.MarginLeft = My.MySettings.Default.ReceiptOffsetX * 1440
        GiftCardReceipt.Layout.MarginTop = My.MySettings.Default.ReceiptOffsetY * 1440
        GiftCardReceipt.Layout.MarginRight = 0 * 1440
        SetReceiptPicture(Session.AppState.IsWrapped, Session.AppState.Filter, Session.AppState.Zoom, Session.AppState.Page, GiftCardReceipt)
        GiftCardReceipt.Fields("HeaderText").Text = Session.AppState.State
        GiftCardReceipt.Fields("HeaderText").Visible = Session.AppState.IsEncrypted
        GiftCardReceipt.Fields("CustomText").Text = Session.AppState.BasePath
        ' The main report and the certificate subreport share the CertQuery table, while the
        ' transaction subreport gets the rows with their computed balances.
        GiftCardReceipt.DataSource.Recordset = vouch.CertQuery
        GiftCardReceipt.Fields("Transactions").Subreport.DataSource.Recordset = vouch.Transactions
        GiftCardReceipt.Fields("CertQuery").Subreport.DataSource.Recordset = vouch.CertQuery
        ' Rendering produces the document that the printer name is then set on and that is
        ' printed.
        GiftCardReceipt.Render()
        GiftCardReceipt.Document.PrinterSettings.PrinterName = Session.AppState.Notes
        GiftCardReceipt.Document.Print()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The TransNum of the selected row is the transaction that gets printed.
        Try
            ' With no current row the call throws, and the Catch shows the error message.
            PrintReceipt(CertQueryBindingSource.Current.Item("TransNum"))
        Catch ex As Exception
            ' Any failure in loading, rendering or printing is reported the same way, as a warning
            ' box with the exception's message.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
End Namespace
