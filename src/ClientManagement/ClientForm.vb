' Declares the fields behind a designer-generated Windows Forms client form: its controls, grid
' columns, binding sources and typed dataset, plus a few plain state fields. It also overrides
' Dispose so the designer's component container is released before the base form cleans up. Every
' control is declared WithEvents, so handler methods in this partial class can attach to it with
' Handles clauses.
Namespace ClientManagement
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ClientForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one moves any
    ''' Handles-bound handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents RefLabel As System.Windows.Forms.Label
    Friend WithEvents cboReferral As System.Windows.Forms.ComboBox
    Friend WithEvents BindingSource2 As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' The Global prefix resolves SolvaRex from the root namespace, so a same-named type under
    ''' ClientManagement cannot shadow it.
    ''' </summary>
    Friend WithEvents ReferredDS As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintHistorybtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClientTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents BDay As System.Windows.Forms.ComboBox
    Friend WithEvents bMonth As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Grid column objects; their order and bound properties are set wherever the grid is built,
    ''' not by these declarations.
    ''' </summary>
    Friend WithEvents Client_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastinDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Area1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Loyalty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PointBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZipDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Area2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Area3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstinDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DOBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CarrierBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UseSMSCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents tb_none As System.Windows.Forms.TextBox
    Friend WithEvents Edit_Button As System.Windows.Forms.Button
    Friend WithEvents EditPanel As System.Windows.Forms.Panel
    Friend WithEvents cboPhone As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ZoomPopUp As System.Windows.Forms.Button
    Friend WithEvents ZoomNotes As System.Windows.Forms.Button
    Friend WithEvents HiddenNotes As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These declarations use short type names, so they depend on System.Windows.Forms being
    ''' imported rather than on full qualification like the fields above.
    ''' </summary>
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents Button8 As Button
    Friend WithEvents Label23 As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents btnZoom As Button
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents TxnID As DataGridViewTextBoxColumn
    Friend WithEvents Department As DataGridViewTextBoxColumn
    Friend WithEvents EmpCode As DataGridViewTextBoxColumn
    Friend WithEvents PaymentType As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents Points As DataGridViewTextBoxColumn
    Friend WithEvents PointsUsed As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Holds a single typed ClientRow, not a whole table, despite the field's name.
    ''' </summary>
    Private _clientTable As Global.SolvaRex.SolvaRexDataSet.ClientRow
    ''' <summary>
    ''' Public fields can be read and written by any code that holds the form; until set, Booleans
    ''' are False and Integers are 0.
    ''' </summary>
    Public IsAddingClient As Boolean
    Private ReportRowHeight As Integer
    Public SavedClientId As Integer
    Public SavedIndex As Integer
    Public FillNewClientFields As Boolean
    ''' <summary>
    ''' This is Nothing until something assigns it, so any reader must check for Nothing first.
    ''' </summary>
    Public ApptFormData As Global.SolvaRex.SolvaRexDataSet.inetapptRow
    Private SuppressBinding As Boolean
    Private PreviousTabIndex As Integer
    ''' <summary>
    ''' Private state fields start at their type defaults: 0, False or Nothing.
    ''' </summary>
    Private _lastPosition As Integer
    Private AddingNewRow As Boolean
    Private _previousLoyaltyNo As String
    Private FocusResetValue As Integer

    ''' <summary>
    ''' Marked as non-user code so the debugger steps over it by default when Just My Code is on.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures the base form is disposed even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, and the container is not
            ' touched then; AndAlso also skips the Dispose call when no container was ever
            ' created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Any exception from the base Dispose is caught and discarded here, so it never
            ' reaches the caller.
            Try
                MyBase.Dispose(disposing)
            Catch ex As Exception
            End Try
        End Try
    End Sub
End Class
End Namespace
