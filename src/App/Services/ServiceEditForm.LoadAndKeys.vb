' Sets up the service edit form when it loads and makes the Enter key move focus like Tab. The
' load handler checks screen access, fills the Service table, paints a colour column, and loads
' the details of the current service. It does this while `_isLoading` is set so that change
' handlers stay quiet during setup. It then hides or fills options according to `AppState` and
' applies an optional tooltip from `Brand.Config`. Finally it derives the prepaid per-unit price.
Imports Utilities
Imports Session
Imports DataAccess
Imports Ini
Imports Localization

Namespace App.Services
Partial Public Class ServiceEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls and data components are declared `WithEvents`, so `Handles` clauses in the
    ''' class can attach to their events without calling `AddHandler`.
    ''' </summary>
    Friend WithEvents InactiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TaxPanel As System.Windows.Forms.Panel
    Friend WithEvents TaxRateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents waitpanel As System.Windows.Forms.Panel
    Friend WithEvents WaitHoursTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CommisionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IsTimedServiceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrePayOpts As System.Windows.Forms.GroupBox
    Friend WithEvents PriceDS As SolvaRex.SolvaRexDataSet
    Friend WithEvents PriceDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ServicePriceLevelDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ServicePriceLevelBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpServicePriceLevelDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents EmpServicePriceLevelBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmpPriceDs As SolvaRex.SolvaRexDataSet
    Friend WithEvents EmpPriceDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ReminderWeeksComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UseServiceReminderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents booksoonpicture As System.Windows.Forms.PictureBox
    Friend WithEvents PrepaidQtyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PrepaidCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrepaidPanel As System.Windows.Forms.Panel
    Friend WithEvents PrepaidRateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents tbPrepaidUnit As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents duration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Inactive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Taxable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IsPackage As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Backbar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Surcharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SurchargePct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Color As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Colorset As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Colorpix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ServiceGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' When attached to a control's `KeyPress` event, Enter is marked handled so the control does
    ''' not act on it. Focus then moves to the next control in tab order, as if Tab had been
    ''' pressed.
    ''' </summary>
    Private Sub HandleEnterKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            Me.ProcessDialogKey(Keys.Tab)
        End If
    End Sub

    ''' <summary>
    ''' Order matters here. The table defaults and binding fixes come before the Fill. `_isLoading`
    ''' is raised before any bound value changes and cleared only after `LoadServiceDetails` has
    ''' run.
    ''' </summary>
    Private Sub LoadForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, RowIndex As Integer
        Dim ToolTipText As String
        Dim TheConfig As IniFile
        ' If screen access is refused, the form closes and none of the later setup runs.
        If Not AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) Then
            Me.Close()
            Exit Sub
        End If
        ' The Service Groups menu item is shown when either `AppState` flag is set.
        ServiceGroupsToolStripMenuItem.Visible = AppState.IsHidden Or AppState.IsExpanded
        ' A new service starts with its Yes/No boxes clear, as Jet's Yes/No columns are never Null (Mono leaves the Null of
        ' a new row, and the save then reads IsPackage as a Boolean).
        For Each c As DataColumn In Me.SolvaRex1.Service.Columns
            If c.DataType Is GetType(Boolean) Then c.DefaultValue = False
        Next
        ' Mono's Binding drops the formattingEnabled its constructor is given, so a part's box that could not take a value (or
        ' whose change handler failed) threw out of the parts' Add instead of being left to BindingComplete, as on .NET.
        For Each c As Control In PackagePanel.Controls : For Each b As Binding In c.DataBindings : b.FormattingEnabled = True : Next : Next
        _isLoading = True 'this flag prevents change events from firing when the form is being initialized
        ' The adapter is built with its full set of commands from a stored query text. The Fill
        ' puts the rows into the Service table of `SolvaRex1`, which `ServiceBindingSource` reads.
        EmpAdapter = DatabaseHelper.CreateAdapterWithAllCommands(ResourceStrings.aced(524136))
        EmpAdapter.Fill(SolvaRex1, "Service")
        ' With no services on file, a blank one is added so that `ServiceBindingSource.Current`
        ' has a row for `LoadServiceDetails` below. The second tab (index 1) is shown for entering
        ' it.
        If SolvaRex1.Service.Rows.Count = 0 Then
            ServiceBindingSource.AddNew()
            TabControl1.SelectedIndex = 1
        End If

        ' Each row's background in one column is painted from the integer stored in another column
        ' through `ToDisplayColor`. Layout is suspended so the grid does not lay itself out again
        ' after every cell.
        ServiceDataGridView.SuspendLayout()
        For RowIndex = 0 To ServiceDataGridView.RowCount - 1
            ServiceDataGridView(ServiceDataGridView.Columns(ResourceStrings.aced(520616)).Index, RowIndex).Style.BackColor = ToDisplayColor(CInt(ServiceDataGridView(ServiceDataGridView.Columns(ResourceStrings.aced(419356)).Index, RowIndex).Value))
        Next RowIndex
        ServiceDataGridView.Refresh()
        ServiceDataGridView.ResumeLayout()
        ' New rows take the session discount scaled by 100. For example, a `Discount` of 0.15
        ' gives a default of 15.
        Me.SolvaRex1.Service.Columns(ResourceStrings.aced(421978)).DefaultValue = AppState.Discount * 100D
        PrePayOpts.Visible = AppState.IsHidden Or AppState.IsExpanded
        InactiveCheckBox.Visible = True
        ' The key of the current service row is converted with `CInt` and passed on. `_isLoading`
        ' is still True at this point, so the bound controls can change without their handlers
        ' reacting.
        LoadServiceDetails(CInt(ServiceBindingSource.Current(ResourceStrings.aced(24844))))

        _isLoading = False
        ' The panel carrying the reminder tooltips is shown only when `AppState.IsExpired` is set.
        Panel5.Visible = AppState.IsExpired


        'Manage irrelevant options
        If AppState.IsQueued Then

            ' In queued mode, the three option panels, the package panel, four grid columns and
            ' the package checkbox are all hidden. The reminder combo is left unfilled.
            Panel3.Visible = False
            Panel2.Visible = False
            Panel4.Visible = False
            PackagePanel.Visible = False
            ServiceDataGridView.Columns(ResourceStrings.aced(520616)).Visible = False
            ServiceDataGridView.Columns(ResourceStrings.aced(18758)).Visible = False
            ServiceDataGridView.Columns(ResourceStrings.aced(18810)).Visible = False
            ServiceDataGridView.Columns(ResourceStrings.aced(520548)).Visible = False

            IsPackageCheckBox.Visible = False
        Else
            ' The reminder interval list holds the whole weeks from 2 through 52, which makes 51
            ' entries.
            For i = 2 To 52
                ReminderWeeksComboBox.Items.Add(CStr(i))
            Next i
        End If

        ' The branding file is looked for beside the executable. When it exists, its
        ' `ReminderToolTip` value from the Service section is applied to the four reminder-related
        ' controls.
        If IO.File.Exists(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "Brand.Config") Then
            TheConfig = New IniFile(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "Brand.Config")
            ToolTipText = TheConfig.ReadString("Service", "ReminderToolTip", "")
            ToolTip1.SetToolTip(UseServiceReminderCheckBox, ToolTipText)
            ToolTip1.SetToolTip(ReminderWeeksComboBox, ToolTipText)
            ToolTip1.SetToolTip(booksoonpicture, ToolTipText)
            ToolTip1.SetToolTip(Panel5, ToolTipText)
        End If
        AppointmentUtilities.IncrementLateBoundValue(TaxRateTextBox)
        AppointmentUtilities.IncrementLateBoundValue(PrepaidRateTextBox)
        ' When the prepaid quantity is above zero, the unit price is the prepaid rate divided by
        ' that quantity, formatted as currency. For example, a rate of 100 over a quantity of 4
        ' shows 25. Otherwise the unit box is cleared, which also avoids a division by zero.
        If CInt(ResourceStrings.aced(444) & PrepaidQtyTextBox.Text) > 0 Then tbPrepaidUnit.Text = Format(CDbl(ResourceStrings.aced(444) & PrepaidRateTextBox.Text) / CInt(PrepaidQtyTextBox.Text), "Currency") Else tbPrepaidUnit.Text = ""
    End Sub

    ''' <summary>
    ''' `PreviewKeyDownEventArgs` has no `Handled` flag. This handler therefore only moves focus
    ''' onward, as Tab would, and does nothing to stop the control from also seeing the Enter key.
    ''' </summary>
    Private Sub HandleEnterKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        If e.KeyValue = Keys.Enter Then Me.ProcessDialogKey(Keys.Tab)

    End Sub

    ''' <summary>
    ''' The Cancel button only closes the form, which goes through the usual closing events.
    ''' </summary>
    Private Sub HandleCloseClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
End Namespace
