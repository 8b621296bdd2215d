' Declares a Windows Forms purchase-order form with designer-declared grid columns, toolbar items,
' buttons, a context menu and a text box, three private state flags, a constructor that builds the
' controls, and a Dispose override that releases the component container.
Namespace PurchaseOrders
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PurchaseOrderForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and Friend exposes them to the whole
    ''' assembly.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents POClosed As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Button2 As Button
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents rclicklbl As Label
    Friend WithEvents EditMenu As ContextMenuStrip
    Friend WithEvents EditMenuItem1 As ToolStripMenuItem
    Friend WithEvents ShippingTextBox As TextBox
    Friend WithEvents btnUpdate As Button
    Friend WithEvents PrintBarcodesToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level makes these flags Private, and each starts False.
    ''' </summary>
    Dim _isUpdating As Boolean = False
    Dim _isFiltering As Boolean = False
    Dim _isLookingUpItem As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal e As Boolean)
        Try
            ' Managed components are released only on an explicit dispose (e is True), and AndAlso
            ' skips the call when no container was created.
            If e AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Finally guarantees the base form disposes even if releasing the components throws.
            MyBase.Dispose(e)
        End Try
    End Sub

End Class
End Namespace
