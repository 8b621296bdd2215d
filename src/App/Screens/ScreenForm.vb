' Loads the Screen table into a grid for editing, but only if the screen-access check passes. OK
' writes edits back through the same adapter, calls the settings reload, then closes; Cancel
' closes without writing.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid

Namespace App.Screens
Public Class ScreenForm

    Dim aBlock As SolidBrush

    Private Sub screen_generator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Exit Sub stops the fill from running after the form has begun closing for a user without
        ' access.
        If Utilities.AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) = False Then Me.Close() : Exit Sub

        Me.ScnAdapter.Fill(Me.SolvaRex.Screen)

        Dim ss As String = "Sum"
        Me.C1FlexGrid1.Subtotal(AggregateEnum.None, 0, 1, 0, ss)

    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOk.Click
        ' Edits go to the database before the settings reload runs.
        ScnAdapter.Update(SolvaRex.Screen)

        Utilities.AppointmentUtilities.LoadSettingsTable()

        Me.Close()

    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub C1FlexGrid1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles C1FlexGrid1.Click

    End Sub

    ''' <summary>
    ''' Because rc is ByRef, the caller's rectangle changes: X=10, Width=100, indent 5 gives X=15,
    ''' Width=95, so the right edge stays at 110.
    ''' </summary>
    Private Sub ShrinkRect(ByRef rc As Rectangle, _
     ByVal indent As Integer)

        ' Adjust top left, bottom right.
        rc.X += indent
        rc.Width -= indent
    End Sub

    Private Sub C1FlexGrid1_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles C1FlexGrid1.OwnerDrawCell

        Dim row As C1.Win.C1FlexGrid.Row = C1FlexGrid1.Rows(e.Row)

        If row.IsNode Then ' Row is a tree node
            ' Get the indentation width per level.
            Dim indentWidth As Integer = C1FlexGrid1.Tree.Indent
            ' Get the horizontal scroll shift.
            Dim scrollX As Integer = C1FlexGrid1.ScrollPosition.X
            ' Get the node level.
            Dim x As Integer = row.Node.Level
            If e.Col = 1 Then

            End If
        Else
            ' Rows that are not tree nodes keep the grid's default drawing.
            e.DrawCell()
        End If
    End Sub
End Class
End Namespace
