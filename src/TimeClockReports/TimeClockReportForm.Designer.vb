Imports SolvaRex

Namespace TimeClockReports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeClockReportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeClockReportForm))
        Me.C1PrintPreview1 = New C1.Win.C1Preview.C1PrintPreviewControl()
        Me.TimeClockTotals = New C1.C1Report.C1Report()
        Me.SolvaRex = New SolvaRexDataSet()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.EmpTimeClockAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.TimeClockDetail = New C1.C1Report.C1Report()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.EmpPanel = New System.Windows.Forms.Panel()
        Me.EmployeeComboBox = New System.Windows.Forms.ComboBox()
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EndD = New System.Windows.Forms.DateTimePicker()
        Me.StartD = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EmpAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1PrintPreview1.SuspendLayout()
        CType(Me.TimeClockTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.TimeClockDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.EmpPanel.SuspendLayout()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1PrintPreview1
        '
        Me.C1PrintPreview1.AvailablePreviewActions = CType(1937243932, C1.Win.C1Preview.C1PreviewActionFlags)
        Me.C1PrintPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.Location = New System.Drawing.Point(0, 82)
        Me.C1PrintPreview1.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.NavigationPanelVisible = False
        '
        '
        '
        Me.C1PrintPreview1.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewOutlineView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewOutlineView.Name = "PreviewOutlineView"
        Me.C1PrintPreview1.PreviewOutlineView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewOutlineView.TabIndex = 0
        '
        '
        '
        Me.C1PrintPreview1.PreviewPane.Document = Me.TimeClockTotals
        Me.C1PrintPreview1.PreviewPane.IntegrateExternalTools = True
        Me.C1PrintPreview1.PreviewPane.TabIndex = 0
        Me.C1PrintPreview1.PreviewPane.ZoomMode = CType(1, C1.Win.C1Preview.ZoomModeEnum)
        '
        '
        '
        Me.C1PrintPreview1.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.C1PrintPreview1.PreviewTextSearchPanel.Location = New System.Drawing.Point(530, 0)
        Me.C1PrintPreview1.PreviewTextSearchPanel.MinimumSize = New System.Drawing.Size(200, 240)
        Me.C1PrintPreview1.PreviewTextSearchPanel.Name = "PreviewTextSearchPanel"
        Me.C1PrintPreview1.PreviewTextSearchPanel.Size = New System.Drawing.Size(200, 453)
        Me.C1PrintPreview1.PreviewTextSearchPanel.TabIndex = 0
        Me.C1PrintPreview1.PreviewTextSearchPanel.Visible = False
        '
        '
        '
        Me.C1PrintPreview1.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewThumbnailView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewThumbnailView.Name = "PreviewThumbnailView"
        Me.C1PrintPreview1.PreviewThumbnailView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewThumbnailView.TabIndex = 0
        Me.C1PrintPreview1.PreviewThumbnailView.UseImageAsThumbnail = False
        Me.C1PrintPreview1.Size = New System.Drawing.Size(702, 426)
        Me.C1PrintPreview1.TabIndex = 25
        Me.C1PrintPreview1.Text = "C1PrintPreviewControl1"
        '
        'C1PrintPreview1.ToolBars.File.Open
        '
        Me.C1PrintPreview1.ToolBars.File.Open.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Open.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Open.Name = "C1Open"
        Me.C1PrintPreview1.ToolBars.File.Open.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreview1.ToolBars.File.Open.Tag = "C1Open"
        Me.C1PrintPreview1.ToolBars.File.Open.ToolTipText = "Open"
        Me.C1PrintPreview1.ToolBars.File.Open.Visible = False
        '
        'C1PrintPreview1.ToolBars.File.PageSetup
        '
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Name = "C1PageSetup"
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.File.Print
        '
        Me.C1PrintPreview1.ToolBars.File.Print.Name = "C1Print"
        Me.C1PrintPreview1.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.File.Reflow
        '
        Me.C1PrintPreview1.ToolBars.File.Reflow.Name = "C1Reflow"
        Me.C1PrintPreview1.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.File.Save
        '
        Me.C1PrintPreview1.ToolBars.File.Save.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Save.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Save.Name = "C1Save"
        Me.C1PrintPreview1.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Save.Tag = "C1Save"
        Me.C1PrintPreview1.ToolBars.File.Save.ToolTipText = "Save"
        Me.C1PrintPreview1.ToolBars.File.Save.Visible = False
        Me.C1PrintPreview1.ToolBars.File.ToolTipPageSetup = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipPrint = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipReflow = ""
        '
        'C1PrintPreview1.ToolBars.Navigation.GoFirst
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Name = "GoFirst"
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.GoLast
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Name = "GoLast"
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.GoNext
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Name = "GoNext"
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.GoPrev
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Name = "GoPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.HistoryNext
        '
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Name = "HistoryNext"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(16, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.HistoryPrev
        '
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Name = "HistoryPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(16, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.LblOfPages
        '
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Name = "LblOfPages"
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Size = New System.Drawing.Size(0, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.LblPage
        '
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Name = "LblPage"
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Size = New System.Drawing.Size(0, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToFirstPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToLastPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToNextPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToPrevPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryNext = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryPrev = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipPageNo = Nothing
        '
        'C1PrintPreview1.ToolBars.Page.Continuous
        '
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Name = "C1Continuous"
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page.Facing
        '
        Me.C1PrintPreview1.ToolBars.Page.Facing.Name = "C1Facing"
        Me.C1PrintPreview1.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page.FacingContinuous
        '
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Name = "C1FacingCont"
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page.Single
        '
        Me.C1PrintPreview1.ToolBars.Page.Single.Name = "C1Single"
        Me.C1PrintPreview1.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacing = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacingContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewSinglePage = ""
        '
        'C1PrintPreview1.ToolBars.Text.Find
        '
        Me.C1PrintPreview1.ToolBars.Text.Find.Name = "C1Search"
        Me.C1PrintPreview1.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Text.Hand
        '
        Me.C1PrintPreview1.ToolBars.Text.Hand.Name = "C1Hand"
        Me.C1PrintPreview1.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Text.SelectText
        '
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Name = "C1TextSelect"
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Text.ToolTipFind = ""
        Me.C1PrintPreview1.ToolBars.Text.ToolTipToolHand = ""
        Me.C1PrintPreview1.ToolBars.Text.ToolTipToolTextSelect = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipToolZoomIn = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipToolZoomOut = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomFactor = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomIn = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomOut = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomTool = ""
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomIn
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Name = "C1ZoomIn"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomInTool
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Name = "C1ZoomInTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Size = New System.Drawing.Size(67, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomOut
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Name = "C1ZoomOut"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomOutTool
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Name = "C1ZoomOutTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Size = New System.Drawing.Size(67, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomTool
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool, Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool})
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Name = "C1Zoom"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(16, 22)
        '
        'TimeClockTotals
        '
        Me.TimeClockTotals.DataSource.DataObject = Me.SolvaRex
        Me.TimeClockTotals.ReportDefinition = resources.GetString("TimeClockTotals.ReportDefinition")
        Me.TimeClockTotals.ReportName = Global.My.Resources.Resources2.nsr
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = Global.My.Resources.Resources2.nrx
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 508)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(702, 42)
        Me.Panel1.TabIndex = 26
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(579, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "&Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'EmpTimeClockAdapter
        '
        Me.EmpTimeClockAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.EmpTimeClockAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.EmpTimeClockAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.EmpTimeClockAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(Global.My.Resources.Resources2.ele, Global.My.Resources.Resources2.erj, New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.vaw, Global.My.Resources.Resources2.vaw), New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.etc, Global.My.Resources.Resources2.etc), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.etu, Global.My.Resources.Resources2.etu)})})
        Me.EmpTimeClockAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.efr, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.vaw, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.vab, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.erd, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etd, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etc, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ete, System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etc, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etf, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etu, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etg, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etu, System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = Global.My.Resources.Resources2.erk
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etc, System.Data.OleDb.OleDbType.[Date], 0, Global.My.Resources.Resources2.etc), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etu, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.etu)})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = Global.My.Resources.Resources2.the
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, "Emp_ID"), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etc, System.Data.OleDb.OleDbType.[Date], 0, Global.My.Resources.Resources2.etc), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etu, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.etu), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.efr, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.vaw, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.vab, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.erd, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etd, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etc, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ete, System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etc, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etf, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etu, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etg, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etu, System.Data.DataRowVersion.Original, Nothing)})
        '
        'TimeClockDetail
        '
        Me.TimeClockDetail.DataSource.DataObject = Me.SolvaRex
        Me.TimeClockDetail.ReportDefinition = resources.GetString("TimeClockDetail.ReportDefinition")
        Me.TimeClockDetail.ReportName = Global.My.Resources.Resources2.ecd
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.EmpPanel)
        Me.Panel2.Controls.Add(Me.EndD)
        Me.Panel2.Controls.Add(Me.StartD)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(702, 82)
        Me.Panel2.TabIndex = 27
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(453, 43)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 24)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "&View"
        '
        'EmpPanel
        '
        Me.EmpPanel.Controls.Add(Me.EmployeeComboBox)
        Me.EmpPanel.Controls.Add(Me.Label3)
        Me.EmpPanel.Location = New System.Drawing.Point(46, 34)
        Me.EmpPanel.Name = "EmpPanel"
        Me.EmpPanel.Size = New System.Drawing.Size(370, 39)
        Me.EmpPanel.TabIndex = 19
        Me.EmpPanel.Visible = False
        '
        'EmployeeComboBox
        '
        Me.EmployeeComboBox.DataSource = Me.EmployeeBindingSource
        Me.EmployeeComboBox.DisplayMember = "Name"
        Me.EmployeeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EmployeeComboBox.FormattingEnabled = True
        Me.EmployeeComboBox.Location = New System.Drawing.Point(62, 6)
        Me.EmployeeComboBox.Name = "EmployeeComboBox"
        Me.EmployeeComboBox.Size = New System.Drawing.Size(259, 21)
        Me.EmployeeComboBox.TabIndex = 17
        Me.EmployeeComboBox.ValueMember = "Emp_ID"
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.EmployeeBindingSource.DataSource = Me.SolvaRex
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Employee"
        '
        'EndD
        '
        Me.EndD.Location = New System.Drawing.Point(356, 8)
        Me.EndD.Name = "EndD"
        Me.EndD.Size = New System.Drawing.Size(209, 20)
        Me.EndD.TabIndex = 18
        '
        'StartD
        '
        Me.StartD.Location = New System.Drawing.Point(73, 8)
        Me.StartD.Name = "StartD"
        Me.StartD.Size = New System.Drawing.Size(209, 20)
        Me.StartD.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(298, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "End Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Start Date"
        '
        'EmpAdapter
        '
        Me.EmpAdapter.DeleteCommand = Me.OleDbCommand1
        Me.EmpAdapter.InsertCommand = Me.OleDbCommand2
        Me.EmpAdapter.SelectCommand = Me.OleDbCommand3
        Me.EmpAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(Global.My.Resources.Resources2.ele, "Employee", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"), New System.Data.Common.DataColumnMapping("Name", "Name"), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.etn, Global.My.Resources.Resources2.etn), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.euf, Global.My.Resources.Resources2.euf), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.euh, Global.My.Resources.Resources2.euh), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.eug, Global.My.Resources.Resources2.eug), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.euo, Global.My.Resources.Resources2.euo), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.evn, Global.My.Resources.Resources2.evn), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.evl, Global.My.Resources.Resources2.evl), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.ewz, Global.My.Resources.Resources2.ewz), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.exc, Global.My.Resources.Resources2.exc), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.gjm, Global.My.Resources.Resources2.gjm), New System.Data.Common.DataColumnMapping(Global.My.Resources.Resources2.gji, Global.My.Resources.Resources2.gji)})})
        Me.EmpAdapter.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = resources.GetString("OleDbCommand1.CommandText")
        Me.OleDbCommand1.Connection = Me.OleDbConnection1
        Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.erd, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ero, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.erp, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.euu, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etn, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.eux, System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etn, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evh, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euf, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evk, System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euf, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evo, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euh, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evp, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euh, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evr, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.eug, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evs, System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.eug, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evt, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euo, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evu, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euo, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evx, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.evn, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evv, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.evn, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewa, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.evl, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewb, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.evl, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewh, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.ewz, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewi, System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.ewz, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.eyk, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.gjm, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.eyl, System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.gjm, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evw, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.gji, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewd, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.gji, System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Connection = Me.OleDbConnection1
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etn, System.Data.OleDb.OleDbType.[Double], 0, Global.My.Resources.Resources2.etn), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.euf, System.Data.OleDb.OleDbType.[Double], 0, Global.My.Resources.Resources2.euf), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.euh, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.euh), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.eug, System.Data.OleDb.OleDbType.[Date], 0, Global.My.Resources.Resources2.eug), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.euo, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.euo), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evn, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.evn), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evl, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.evl), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewz, System.Data.OleDb.OleDbType.[Boolean], 0, Global.My.Resources.Resources2.ewz), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.exc, System.Data.OleDb.OleDbType.LongVarWChar, 0, Global.My.Resources.Resources2.exc), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.gjm, System.Data.OleDb.OleDbType.[Boolean], 0, Global.My.Resources.Resources2.gjm), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.gji, System.Data.OleDb.OleDbType.[Integer], 0, Global.My.Resources.Resources2.gji)})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = resources.GetString("OleDbCommand3.CommandText")
        Me.OleDbCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Connection = Me.OleDbConnection1
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.etn, System.Data.OleDb.OleDbType.[Double], 0, Global.My.Resources.Resources2.etn), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.euf, System.Data.OleDb.OleDbType.[Double], 0, Global.My.Resources.Resources2.euf), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.euh, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.euh), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.eug, System.Data.OleDb.OleDbType.[Date], 0, Global.My.Resources.Resources2.eug), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.euo, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.euo), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evn, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.evn), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evl, System.Data.OleDb.OleDbType.VarWChar, 0, Global.My.Resources.Resources2.evl), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewz, System.Data.OleDb.OleDbType.[Boolean], 0, Global.My.Resources.Resources2.ewz), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.exc, System.Data.OleDb.OleDbType.LongVarWChar, 0, Global.My.Resources.Resources2.exc), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.gjm, System.Data.OleDb.OleDbType.[Boolean], 0, Global.My.Resources.Resources2.gjm), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.gji, System.Data.OleDb.OleDbType.[Integer], 0, Global.My.Resources.Resources2.gji), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.erd, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ero, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.erp, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.euu, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etn, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.eux, System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.etn, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evh, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euf, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evk, System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euf, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evo, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euh, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evp, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euh, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evr, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.eug, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evs, System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.eug, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evt, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euo, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evu, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.euo, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evx, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.evn, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evv, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.evn, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewa, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.evl, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewb, System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.evl, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewh, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.ewz, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewi, System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.ewz, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.eyk, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.gjm, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.eyl, System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.gjm, System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.evw, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.gji, System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Global.My.Resources.Resources2.ewd, System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Global.My.Resources.Resources2.gji, System.Data.DataRowVersion.Original, Nothing)})
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(571, 43)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 24)
        Me.Button3.TabIndex = 31
        Me.Button3.Text = "&Totals"
        '
        'TimeClockReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 550)
        Me.Controls.Add(Me.C1PrintPreview1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ew"
        Me.Text = "Time Clock"
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1PrintPreview1.ResumeLayout(False)
        Me.C1PrintPreview1.PerformLayout()
        CType(Me.TimeClockTotals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.TimeClockDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.EmpPanel.ResumeLayout(False)
        Me.EmpPanel.PerformLayout()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents C1PrintPreview1 As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents TimeClockTotals As C1.C1Report.C1Report
    Friend WithEvents SolvaRex As SolvaRexDataSet
    Friend WithEvents OleDbConnection1 As OleDb.OleDbConnection
    Friend WithEvents EmpTimeClockAdapter As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As OleDb.OleDbCommand
    Friend WithEvents TimeClockDetail As C1.C1Report.C1Report
    Friend WithEvents Panel2 As Panel
    Friend WithEvents EndD As DateTimePicker
    Friend WithEvents StartD As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents EmpPanel As Panel
    Friend WithEvents Button2 As Button
    Friend WithEvents EmpAdapter As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As OleDb.OleDbCommand
    Friend WithEvents EmployeeBindingSource As BindingSource
    Friend WithEvents EmployeeComboBox As ComboBox
    Friend WithEvents Button3 As Button
End Class
End Namespace
