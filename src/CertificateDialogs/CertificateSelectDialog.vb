' Lets the user pick a client from a combo box bound to ClientView and returns the choice through
' SelectedClientId. A positive preset id is preselected on load, and a load flag stops selection
' events raised during binding from overwriting it.
Option Strict Off

Namespace CertificateDialogs
Public Class CertificateSelectDialog
    Public SelectedClientId As Integer = 0
    Private mIsLoaded As Boolean = False
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FormLoad(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        Me.FullNameComboBox.DataSource = ClientView
        ' Zero or less means no preset, so the combo keeps the row that binding selected.
        If SelectedClientId > 0 Then Me.FullNameComboBox.SelectedValue = SelectedClientId
        mIsLoaded = True
    End Sub

    Private Sub FullNameComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullNameComboBox.SelectedIndexChanged
        ' Setting DataSource can raise this event before the preset is applied; without this check
        ' that first row would replace SelectedClientId.
        If mIsLoaded = False Then Return
        SelectedClientId = Me.FullNameComboBox.SelectedValue
    End Sub
End Class
End Namespace
