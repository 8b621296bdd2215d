' Stand-in for the UniqueIngenico card-terminal library (IngenicoInterface), which can't be had
' here. There is no terminal: every charge answers declined (ResponseCode 1). Only a test's own
' call to ApproveNext makes the next charge come back approved with the code it gives.
Namespace UniqueIngenico
Public Class IngenicoInterface
    Private Shared _nextApproval As String = ""

    Public responseFromServer As String = ""
    Public myguid As String = ""
    Public myCCNet As Decimal
    Private _authorised As Boolean

    Public Shared Sub ApproveNext(approvalCode As String)
        _nextApproval = approvalCode
    End Sub

    Public Sub LoadSetup()
    End Sub

    ''' <summary>True when the terminal answered; the answer (approved or not) is in responseFromServer.</summary>
    Public Function AuthChargeToTerminal(amount As Double, invoice As String, authOnly As Boolean) As Boolean
        Dim approved As Boolean = _nextApproval.Length > 0
        myguid = invoice
        responseFromServer = New XElement("response",
            New XElement("ResponseCode", If(approved, "0", "1")),
            New XElement("CardNumber", If(approved, "XXXXXXXXXXXX0000", "DECLINED")),
            New XElement("FinalTotalAmount", Format(amount, "0.00")),
            New XElement("Name", ""),
            New XElement("Track2Data", ""),
            New XElement("ApprovalCode", _nextApproval),
            New XElement("Invoice", invoice)).ToString(SaveOptions.DisableFormatting)
        _nextApproval = ""
        _authorised = approved
        Return True
    End Function

    ''' <summary>Captures the charge this object authorised, with its tip.</summary>
    Public Function Capture(total As Double, invoiceGuid As String, tip As Decimal) As Boolean
        If Not _authorised Then Return False
        myguid = invoiceGuid
        myCCNet = CDec(total)
        Return True
    End Function
End Class
End Namespace
