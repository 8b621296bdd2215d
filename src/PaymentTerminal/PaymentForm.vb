' A Windows Forms dialog that runs a card sale through the terminal interface in _terminal, reads
' the terminal's XML reply into a DataSet and shows the outcome. The caller fills the amount, due,
' tip and transaction number fields before showing the form, and Load copies them into labels. A
' Process click either runs mainprocess, which authorizes and closes with OK or No, or, when
' AppState.ShowTotals is set, captures a tip against an earlier authorization and closes with OK.
' Results stay in the public fields for the caller to read after the dialog closes. Tip capture
' writes into row 0 of MyDs, so it needs a response already loaded there.
Imports System.Xml
Imports Session
Imports InputPrompts


Namespace PaymentTerminal
Public Class PaymentForm
    Public _statusText As String
    Public _sourceTag As Object
    Public _prtNumValue As Object
    Public _request As System.Net.HttpWebRequest
    ''' <summary>
    ''' Holds the parsed terminal reply; every result field is read from row 0 of its first table,
    ''' and adjusttip rewrites that same row.
    ''' </summary>
    Private MyDs As New DataSet

    Public _isApproved As Boolean
    Public _authCode As String
    Public _referenceNumber As String
    Public _statusMessage As String
    Public _amountPaid As Decimal
    Public _transactionNumber As String
    Public _cardNumber As String
    Public _tipAmount As Decimal
    Public _amountDue As Decimal
    Public _transactionXml As String
    ''' <summary>
    ''' Set from the Invoice field of an approved reply and passed to Capture when the tip is
    ''' adjusted.
    ''' </summary>
    Public myguid As String
    Public _terminal As New UniqueIngenico.IngenicoInterface

    ''' <summary>
    ''' Fixes the size and removes the title-bar buttons, so the dialog closes only through its own
    ''' buttons.
    ''' </summary>
    Private Sub PaymentForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 540
        Me.Height = 366
        Me.ControlBox = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        TrNumber.Text = _transactionNumber
        Amt.Text = Format(_amountPaid, "0.00")
        lblamtdue.Text = Format(_amountDue, "0.00")
        lbltip.Text = Format(_tipAmount, "0.00")
        lblTotal.Text = Format(_amountPaid, "0.00")
        termAddress.Text = AppState.LastPath
        rdHttps.Checked = AppState.IsVisible
        rdHttp.Checked = Not AppState.IsVisible
        ' Runs after the radio buttons are set because their CheckedChanged handlers overwrite
        ' prtNum.Text, so this is the value that stays.
        prtNum.Text = AppState.Separator
        ' When AppState.IsSorted is True, the tip label and amount are hidden.
        If AppState.IsSorted = True Then
            tipLabel.Visible = False
            lbltip.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Builds a sale request by plain string concatenation, with the amount formatted to two
    ''' decimals; for example, amt 12.5 gives &lt;total&gt;12.50&lt;/total&gt;.
    ''' </summary>
    Private Function buildXml(ByVal trackdata As String, ByVal amt As Double, ByVal guid As String) As String
        Dim temp As String = "<request> <requestName>sale</requestName> <requestFields> " & Chr(13)
        temp += "<Track2Data>" + trackdata + "</Track2Data> "
        temp += "<total>" + Format(amt, "0.00") + "</total> "
        temp += "<invoice>" & guid & "</invoice> "
        temp += "<transactionType>C</transactionType> </requestFields> </request> " & Chr(13)
        Return temp

    End Function


    ''' <summary>
    ''' Authorizes like mainprocess but leaves the form open for tip entry. It returns True only
    ''' when the terminal call succeeds and ResponseCode is "0". On any exception it keeps the
    ''' message in _statusMessage and returns False.
    ''' </summary>
    Public Function AuthorizeCharge(ByVal mtotal As Double, ByVal invoice As String) As Boolean
        ' Adds Response to a dataset
        Dim auth As Boolean = False
        Dim addlData As String = ""
        Try
            auth = _terminal.AuthChargeToTerminal(mtotal, invoice, AppState.ShowTotals)
            If auth = True Then
                addlData = _terminal.responseFromServer
            Else
                Return auth
            End If
            Dim doc As New XmlDocument()
            ' Wrapping the reply in a multiresponse root makes several top-level elements one
            ' well-formed document, and InferSchema then builds tables from the element names.
            doc.LoadXml("<multiresponse>" + addlData + "</multiresponse>")
            MyDs.ReadXml(New XmlNodeReader(doc), XmlReadMode.InferSchema)

            DataGridView1.DataSource = MyDs
            DataGridView1.DataMember = ""

            ' Concatenating with an empty string turns the cell into text before the compare, and
            ' approval means that text is exactly "0".
            _isApproved = MyDs.Tables(0).Rows(0).Item("ResponseCode") & "" = "0" ' Are we Approved
            TextBox1.Text = MyDs.Tables(0).Rows(0).Item("ResponseCode") & ""
            _statusMessage = MyDs.Tables(0).Rows(0).Item("CardNumber") & ""
            TextBox2.Text = _statusMessage

            If _isApproved Then
                Amt.Text = MyDs.Tables(0).Rows(0).Item("FinalTotalAmount") & ""
                ' The paid amount becomes the terminal's FinalTotalAmount rather than the amount
                ' that was requested.
                _amountPaid = MyDs.Tables(0).Rows(0).Item("FinalTotalAmount")
                lblApprove.Text = "Approved"
                lblApprove.ForeColor = Color.Green

                _authCode = MyDs.Tables(0).Rows(0).Item("Name") & ""
                TextBox3.Text = _authCode

                _referenceNumber = MyDs.Tables(0).Rows(0).Item("Invoice") & ""
                TextBox4.Text = _referenceNumber
                _cardNumber = MyDs.Tables(0).Rows(0).Item("ApprovalCode") & ""
                myguid = MyDs.Tables(0).Rows(0).Item("Invoice") & ""
                _transactionXml = "<multiresponse>" + addlData + "</multiresponse>"
                ' After approval the form stays open with Cancel disabled and the tip box shown,
                ' starting at 0.00.
                btnCancel.Enabled = False
                btnProcess.Text = "Print"
                tbEntertip.Visible = True
                tbEntertip.Text = "0.00"
            Else
                lblApprove.Text = TextBox2.Text
                lblApprove.ForeColor = Color.Red
                auth = False
            End If

        Catch ex As Exception
            _statusMessage = ex.Message
            auth = False
        End Try
        Return auth
    End Function

    ' Processes the Credit Card
    Private Sub mainprocess()
        ' Clears the earlier result fields and the DataSet before calling the terminal. Refresh
        ' repaints the wait message before the terminal call, which runs on this thread.
        Me.Cursor = Cursors.WaitCursor
        lblApprove.Text = "Processing please wait."
        lblApprove.ForeColor = Color.Blue
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        Me.MyDs.Clear()
        _isApproved = False
        Me.Refresh()
        _prtNumValue = prtNum.Text
        Dim doc As XmlDocument
        Dim trackData As String = ""
        Try
            ' CDbl on Amt.Text throws on non-numeric text, and the Catch below reports that while
            ' keeping the form open. If the terminal refuses the charge, the form closes with
            ' DialogResult.No.
            If _terminal.AuthChargeToTerminal(CDbl(Amt.Text), TrNumber.Text, AppState.ShowTotals) Then
                trackData = _terminal.responseFromServer
            Else
                lblApprove.ForeColor = Color.Red
                Me.Cursor = Cursors.Default
                Me.DialogResult = Windows.Forms.DialogResult.No
                Me.Close()
                Return
            End If
            If AppState.ShowTotals Then

            End If
        Catch ex As Exception
            _statusMessage = ex.Message
            lblApprove.Text = ex.Message
            lblApprove.ForeColor = Color.Red
            Me.Cursor = Cursors.Default
            Return
        End Try


        ' The parsing below is outside the Try, so exceptions from malformed XML or missing
        ' columns propagate to btnProcess_Click.
        doc = New XmlDocument()

        doc.LoadXml("<multiresponse>" + trackData + "</multiresponse>")
        MyDs.ReadXml(New XmlNodeReader(doc), XmlReadMode.InferSchema)

        DataGridView1.DataSource = MyDs
        DataGridView1.DataMember = ""

        _isApproved = MyDs.Tables(0).Rows(0).Item("ResponseCode") & "" = "0" ' Are we Approved
        TextBox1.Text = MyDs.Tables(0).Rows(0).Item("ResponseCode") & ""
        _statusMessage = MyDs.Tables(0).Rows(0).Item("CardNumber") & ""
        TextBox2.Text = _statusMessage

        If _isApproved Then
            Amt.Text = MyDs.Tables(0).Rows(0).Item("FinalTotalAmount") & ""
            _amountPaid = MyDs.Tables(0).Rows(0).Item("FinalTotalAmount")
            lblApprove.Text = "Approved"
            lblApprove.ForeColor = Color.Green

            _authCode = MyDs.Tables(0).Rows(0).Item("Name") & ""
            TextBox3.Text = _authCode

            _referenceNumber = MyDs.Tables(0).Rows(0).Item("Invoice") & ""
            TextBox4.Text = _referenceNumber
            _cardNumber = MyDs.Tables(0).Rows(0).Item("ApprovalCode") & ""
            myguid = MyDs.Tables(0).Rows(0).Item("Invoice") & ""
            ' On approval a modal TextInputDialog shows "Approved", and only after it is dismissed
            ' does this form close with OK.
            Dim f As New TextInputDialog
            f.Label1.Text = "Approved"
            f.Label1.ForeColor = Color.Green
            _transactionXml = "<multiresponse>" + trackData + "</multiresponse>"
            f.ShowDialog()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' On decline the CardNumber text already copied to TextBox2 is shown in red, and the
            ' form closes with No.
            lblApprove.Text = TextBox2.Text
            lblApprove.ForeColor = Color.Red
            Me.DialogResult = Windows.Forms.DialogResult.No
            Me.Close()
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Sends the amount due plus the entered tip to Capture with the approval's invoice; for
    ''' example, due 20.00 and tip 3.50 give 23.50. On success, the terminal's myguid replaces the
    ''' Invoice cell, _amountPaid takes myCCNet, and _transactionXml is regenerated from the whole
    ''' DataSet. If Capture returns False, nothing changes.
    ''' </summary>
    Private Sub adjusttip()
        Dim mytotal As Double = CDbl(lblamtdue.Text) + CDbl(tbEntertip.Text)
        If _terminal.Capture(mytotal, myguid, _tipAmount) Then
            MyDs.Tables(0).Rows(0).Item("Invoice") = _terminal.myguid
            _amountPaid = _terminal.myCCNet
            _transactionXml = MyDs.GetXml
        End If
    End Sub

    Private Sub btnProcess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProcess.Click
        ' With ShowTotals set, this click is the tip step: the tip box text is implicitly
        ' converted to Decimal, which throws on non-numeric text, and the form closes with OK
        ' whether or not capture succeeds.
        If AppState.ShowTotals Then
            Amt.Text = Format(_amountPaid, "0.00")
            lblamtdue.Text = Format(_amountDue, "0.00")
            _tipAmount = tbEntertip.Text
            lbltip.Text = Format(_tipAmount, "0.00")
            ' Shows _amountPaid plus the tip; for example, 20.00 and 3.50 display as 23.50.
            lblTotal.Text = Format(_amountPaid + _tipAmount, "0.00")
            adjusttip()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            mainprocess()
        End If

    End Sub

    Private Sub rdHttp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdHttp.CheckedChanged
        _sourceTag = "http://"
        _prtNumValue = ""
        prtNum.Text = _prtNumValue

    End Sub

    Private Sub rdHttps_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdHttps.CheckedChanged
        _sourceTag = "https://"
        _prtNumValue = "1"
        prtNum.Text = _prtNumValue

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Records a fixed status message alongside DialogResult.Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        _statusMessage = "Click cancel"
        Me.Close()
    End Sub

    Private Sub tbEntertip_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbEntertip.TextChanged
    End Sub
    Private Sub tbEntertip_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbEntertip.KeyPress
        ' A True result from IsSignedKeyAllowed marks the key handled and suppresses it, so that
        ' helper decides which keystrokes reach the tip box.
        e.Handled = Utilities.AppointmentUtilities.IsSignedKeyAllowed(CStr(e.KeyChar), Me, sender, False)


    End Sub

End Class
End Namespace
