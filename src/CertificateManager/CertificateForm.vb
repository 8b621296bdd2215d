' Shows each facility as a column in a grid so the user can reorder them. Loading fills the
' dataset and adds one column per facility, tagging it with that facility's ID. Confirming writes
' each column's display position back to the facility's DispOrder and saves it.
Imports Localization

Namespace CertificateManager
Public Class CertificateForm
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If ResourceStrings.acec(1900) Then Return

        Dim rows() As Global.SolvaRex.SolvaRexDataSet.FacilityRow
        For Each s As DataGridViewColumn In DataGridView1.Columns
            ' The Tag set at load holds the Facility_ID, which finds the matching row. Only the
            ' first match is updated, and a column with no match is skipped.
            rows = SolvaRex.Facility.Select(ResourceStrings.aced(347052) & CStr(s.Tag))
            If rows.Length > 0 Then rows(0).DispOrder = s.DisplayIndex
        Next

        ' All DispOrder changes are saved in one update. OK is set only after it returns, so an
        ' exception leaves the result unset.
        facAdapter.Update(SolvaRex.Facility)
        DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Public Sub HandleRowChanged(ByVal table As Global.SolvaRex.SolvaRexDataSet.EmployeeDataTable)
    End Sub

    Private Sub CertificateForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not ResourceStrings.acec(1904) Then Return

        facAdapter.Fill(SolvaRex)

        Dim i As Integer = 0, j As Integer = 0

        Dim row As Global.SolvaRex.SolvaRexDataSet.FacilityRow
        ' The grid is cleared first so that loading again does not duplicate columns.
        DataGridView1.Columns.Clear()
        For Each row In SolvaRex.Facility.Rows
            ' Each column name is a resource string followed by a running counter, for example the
            ' counter 0 then 1. The header shows the facility name, and j is the index the new
            ' column gets.
            j = DataGridView1.Columns.Add(ResourceStrings.aced(328260) & i, row.Name)
            DataGridView1.Columns(j).Tag = row.Facility_ID
            i += 1
        Next


    End Sub
End Class
End Namespace
