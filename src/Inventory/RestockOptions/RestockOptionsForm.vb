' A dialog that turns the checked radio button into an integer code in SelectedOption and closes
' with OK, or closes with Cancel and leaves the code unchanged.
Namespace Inventory.RestockOptions
Public Class RestockOptionsForm

    ''' <summary>
    ''' If no radio button is checked when OK is pressed, this keeps its earlier value, which starts
    ''' at 0.
    ''' </summary>
    Public SelectedOption As Integer = 0
    'MinVal = 0, Re-Stock = 1, Manual = 2
    Private Sub btn_rtv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If rbMinVal.Checked Then
            SelectedOption = 0
        End If

        If rbRestockVal.Checked Then
            SelectedOption = 1
        End If

        If rbManual.Checked Then
            SelectedOption = 2
        End If

        ' Setting DialogResult before Close gives a ShowDialog caller OK as the result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_can_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
End Namespace
