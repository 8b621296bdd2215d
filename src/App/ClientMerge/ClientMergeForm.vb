' Partial Windows Form class that declares a form's controls as WithEvents fields, owns the
' component container and disposes it, and keeps a few private fields for filtering, selection,
' paging and a client id. The declared controls include three tab pages, three grids, many
' buttons, check boxes, date pickers and radio buttons. The constructor calls InitializeComponent,
' which builds and places these controls. The private fields are set up before that call, so they
' exist before any control does.
Imports System.Data.SqlClient
Imports C1.C1Excel

Namespace App.ClientMerge
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ClientMergeForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still releases its handle and child controls,
        ' even if disposing the component container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed objects are
            ' left alone. The container stays Nothing if no component ever needed it, so it is
            ' checked before use.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so Handles clauses on its events are rewired whenever
    ''' the field is assigned a new instance. Renaming a field here also means renaming it in those
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn40 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As DataGridViewTextBoxColumn
    Friend WithEvents Button3 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Button6 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents SalesDate As DateTimePicker
    Friend WithEvents Button7 As Button
    Friend WithEvents cbIncludeAssigned As CheckBox
    Friend WithEvents BtnRemoveDupsBut1 As Button
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents btnGenerateLoyalty As Button
    Friend WithEvents lbltotalLoyals As Label
    Friend WithEvents FullNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Address As DataGridViewTextBoxColumn
    Friend WithEvents EmpNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PointBalanceDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CheckedDataGridViewCheckBoxColumn As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Loyalty As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn4 As DataGridViewCheckBoxColumn
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button15 As Button
    ''' <summary>
    ''' Only InactiveRb5 is declared apart from the other four Inactive radio buttons. Their
    ''' grouping and behaviour come from the container they are placed in, not from the order of
    ''' these declarations.
    ''' </summary>
    Friend WithEvents InactiveRb2 As RadioButton
    Friend WithEvents InactiveDateTimePicker1 As DateTimePicker
    Friend WithEvents InactiveRb4 As RadioButton
    Friend WithEvents InactiveRb3 As RadioButton
    Friend WithEvents InactiveRb1 As RadioButton
    Friend WithEvents InActiveCount As Label
    Friend WithEvents cmdDeactivate As Button
    Friend WithEvents DataGridViewCheckBoxColumn5 As DataGridViewCheckBoxColumn
    Friend WithEvents InActive As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As DataGridViewTextBoxColumn
    Friend WithEvents InActiveDate As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn6 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As DataGridViewTextBoxColumn
    Friend WithEvents InactiveRb5 As RadioButton

    Private _filterText As String = ""
    ''' <summary>
    ''' The array stays Nothing until it is first assigned, so code that reads it must allow for
    ''' that.
    ''' </summary>
    Private _selectedKeys() As String
    ''' <summary>
    ''' Field initializers run on every construction, before InitializeComponent runs in the
    ''' constructor body. This call therefore happens each time the form is created, and an
    ''' exception from it stops the form from being built at all.
    ''' </summary>
    Private _smsSenderId As String = Global.Utilities.AppointmentUtilities.GetFirstClientId()
    ''' <summary>
    ''' Paging starts at index zero for each new form instance.
    ''' </summary>
    Private _pageIndex As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
