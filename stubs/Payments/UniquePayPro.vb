' Stand-in for the UniquePayPro card-processing library (SalonPP), which can't be had here. There
' is no processor: every card answers "DECLINED". Only a test's own call to ApproveNext makes the
' next card come back "APPROVED" with the code it gives.
Namespace UniquePayPro
Public Class SalonPP
    Private Shared _nextApproval As String = ""

    Public Result As String = ""
    Public AuthCode As String = ""
    Public RefID As Object = ""
    Public CardType As String = ""
    Public CardNo As String = ""
    Public ExpDate As String = ""
    Public IsCredit As Boolean
    Public Token As String = ""

    Public Shared Sub ApproveNext(approvalCode As String)
        _nextApproval = approvalCode
    End Sub

    Public Sub New(useLive As Boolean, connection As System.Data.OleDb.OleDbConnection)
    End Sub

    Public Function Setup() As Boolean
        Return False
    End Function

    Public Function ProcessWebCard(amount As Double, invoice As String, employeeName As String, company As String, version As String) As DialogResult
        If _nextApproval.Length > 0 Then
            Result = "APPROVED" : AuthCode = _nextApproval : RefID = invoice : Token = invoice
            CardType = "CARD" : CardNo = "0000" : IsCredit = True
        Else
            Result = "DECLINED" : AuthCode = "" : RefID = "" : Token = ""
        End If
        _nextApproval = ""
        ' The processor's own dialog lets the sale go on (Yes) only for an approved card.
        Return If(Result = "APPROVED", DialogResult.Yes, DialogResult.No)
    End Function

    Public Function PostAuthorize(amount As String, invoice As String, token As Object) As Boolean
        Return Result = "APPROVED" AndAlso CStr(token) = Me.Token
    End Function
End Class
End Namespace
