' Declares a form holding a public card number; its overridable setter, load handler and button
' click handler contain no statements.
Namespace cs
    Public Class MainForm

#Region "Form Code"

        Public CardNumber As String = ""


        Public Overridable Sub SetCardNumberRef(pCRN As String)

        End Sub

        Private Sub prepClearCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        End Sub

        Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        End Sub
#End Region

    End Class
End Namespace
