Namespace ClientLabels
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientReportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientReportForm))
        Me.C1PrintPreview1 = New C1.Win.C1Preview.C1PrintPreviewControl()
        Me.ClientLab = New C1.C1Report.C1Report()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.ClientAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OffsetY = New System.Windows.Forms.NumericUpDown()
        Me.OffsetX = New System.Windows.Forms.NumericUpDown()
        Me.DatePanel = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ClientTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.ClientTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.rbSince = New System.Windows.Forms.RadioButton()
        Me.cbEmail = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CustPanel = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.combolabel = New System.Windows.Forms.Label()
        Me.ButtonLabel = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rbBirthDate = New System.Windows.Forms.RadioButton()
        Me.rbLastIn = New System.Windows.Forms.RadioButton()
        Me.rbFirstIn = New System.Windows.Forms.RadioButton()
        Me.rbAllClients = New System.Windows.Forms.RadioButton()
        Me.DateTitle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EmpNameAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand21 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand22 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand23 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand24 = New System.Data.OleDb.OleDbCommand()
        Me.MyApplicationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1PrintPreview1.SuspendLayout()
        CType(Me.ClientLab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.OffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatePanel.SuspendLayout()
        CType(Me.ClientTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustPanel.SuspendLayout()
        CType(Me.MyApplicationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1PrintPreview1
        '
        Me.C1PrintPreview1.AvailablePreviewActions = CType(1937243932, C1.Win.C1Preview.C1PreviewActionFlags)
        Me.C1PrintPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C1PrintPreview1.Location = New System.Drawing.Point(0, 152)
        Me.C1PrintPreview1.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.NavigationPanelVisible = False
        '
        '
        '
        Me.C1PrintPreview1.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewOutlineView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewOutlineView.Name = "OutlineView"
        Me.C1PrintPreview1.PreviewOutlineView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewOutlineView.TabIndex = 0
        '
        '
        '
        Me.C1PrintPreview1.PreviewPane.HideMargins = CType(0, C1.Win.C1Preview.HideMarginsFlags)
        Me.C1PrintPreview1.PreviewPane.IntegrateExternalTools = True
        Me.C1PrintPreview1.PreviewPane.TabIndex = 0
        Me.C1PrintPreview1.PreviewPane.ZoomMode = CType(1, C1.Win.C1Preview.ZoomModeEnum)
        '
        '
        '
        Me.C1PrintPreview1.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.C1PrintPreview1.PreviewTextSearchPanel.Location = New System.Drawing.Point(550, 0)
        Me.C1PrintPreview1.PreviewTextSearchPanel.MinimumSize = New System.Drawing.Size(180, 240)
        Me.C1PrintPreview1.PreviewTextSearchPanel.Name = "TextSearchPanel"
        Me.C1PrintPreview1.PreviewTextSearchPanel.Size = New System.Drawing.Size(180, 453)
        Me.C1PrintPreview1.PreviewTextSearchPanel.TabIndex = 0
        Me.C1PrintPreview1.PreviewTextSearchPanel.Visible = False
        '
        '
        '
        Me.C1PrintPreview1.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewThumbnailView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewThumbnailView.Name = "ThumbnailView"
        Me.C1PrintPreview1.PreviewThumbnailView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewThumbnailView.TabIndex = 0
        Me.C1PrintPreview1.PreviewThumbnailView.UseImageAsThumbnail = False
        Me.C1PrintPreview1.Size = New System.Drawing.Size(726, 320)
        Me.C1PrintPreview1.TabIndex = 21
        Me.C1PrintPreview1.Text = "C1PrintPreviewControl1"
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.File.Open.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Open.Name = "btnOpen"
        Me.C1PrintPreview1.ToolBars.File.Open.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreview1.ToolBars.File.Open.Tag = "Open"
        Me.C1PrintPreview1.ToolBars.File.Open.ToolTipText = "Open..."
        Me.C1PrintPreview1.ToolBars.File.Open.Visible = False
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Name = "btnPageSetup"
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.File.Print.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Print.Name = "btnPrint"
        Me.C1PrintPreview1.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Print.Tag = "Print"
        Me.C1PrintPreview1.ToolBars.File.Print.ToolTipText = "Print..."
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.File.Reflow.Name = "btnReflow"
        Me.C1PrintPreview1.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.File.Save.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Save.Name = "btnSave"
        Me.C1PrintPreview1.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Save.Tag = "Save"
        Me.C1PrintPreview1.ToolBars.File.Save.ToolTipText = "Save..."
        Me.C1PrintPreview1.ToolBars.File.Save.Visible = False
        Me.C1PrintPreview1.ToolBars.File.ToolTipPageSetup = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipReflow = ""
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Name = "btnFirst"
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Tag = "First"
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.ToolTipText = "First"
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Image = CType(resources.GetObject("resource.Image4"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Name = "btnLast"
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Tag = "Last"
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.ToolTipText = "Last"
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Image = CType(resources.GetObject("resource.Image5"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Name = "btnNext"
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Tag = "Next"
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.ToolTipText = "Next"
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Image = CType(resources.GetObject("resource.Image6"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Name = "btnPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Tag = "Prev"
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.ToolTipText = "Previous"
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Image = CType(resources.GetObject("resource.Image7"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Name = "btnGoForward"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Tag = "Next Page"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.ToolTipText = "Next Page"
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Image = CType(resources.GetObject("resource.Image8"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Name = "btnGoBack"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Tag = "Prev Page"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.ToolTipText = "Prev Page"
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Name = "lblOfPages"
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Size = New System.Drawing.Size(0, 22)
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Name = "lblPage"
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Size = New System.Drawing.Size(0, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipPageNo = Nothing
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Name = "btnViewContinuous"
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Page.Facing.Name = "btnViewFacing"
        Me.C1PrintPreview1.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Name = "btnViewFacingContinuous"
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Page.Single.Name = "btnViewSingle"
        Me.C1PrintPreview1.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacing = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacingContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewSinglePage = ""
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Text.Find.Image = CType(resources.GetObject("resource.Image9"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.Text.Find.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.Text.Find.Name = "btnFind"
        Me.C1PrintPreview1.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Text.Find.Tag = "Find"
        Me.C1PrintPreview1.ToolBars.Text.Find.ToolTipText = "Find..."
        Me.C1PrintPreview1.ToolBars.Text.Hand.Checked = True
        Me.C1PrintPreview1.ToolBars.Text.Hand.CheckState = System.Windows.Forms.CheckState.Checked
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Text.Hand.Image = CType(resources.GetObject("resource.Image10"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.Text.Hand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.Text.Hand.Name = "btnFullScreen"
        Me.C1PrintPreview1.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Text.Hand.Tag = "Full Screen"
        Me.C1PrintPreview1.ToolBars.Text.Hand.ToolTipText = "Full Screen"
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Name = "btnSelectText"
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Text.ToolTipToolTextSelect = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipToolZoomIn = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipToolZoomOut = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomFactor = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomIn = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomOut = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomTool = ""
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Name = "btnZoomIn"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Name = " btnZoomInTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Size = New System.Drawing.Size(67, 22)
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Name = "btnZoomOut"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Name = "btnZoomOutTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Size = New System.Drawing.Size(67, 22)
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool, Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool})
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Name = "btnZoomDropDown"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(16, 22)
        '
        'ClientLab
        '
        Me.ClientLab.DataSource.DataObject = Me.SolvaRex
        Me.ClientLab.ReportDefinition = resources.GetString("ClientLab.ReportDefinition")
        Me.ClientLab.ReportName = "ClientReport"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "ValroLixificates"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClientAdapter
        '
        Me.ClientAdapter.DeleteCommand = Me.OleDbCommand6
        Me.ClientAdapter.InsertCommand = Me.OleDbCommand7
        Me.ClientAdapter.SelectCommand = Me.OleDbCommand8
        Me.ClientAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Client", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("Client_ID", "Client_ID"),
            New System.Data.Common.DataColumnMapping("Fname", "Fname"),
            New System.Data.Common.DataColumnMapping("Lname", "Lname"),
            New System.Data.Common.DataColumnMapping("Address", "Address"),
            New System.Data.Common.DataColumnMapping("City", "City"),
            New System.Data.Common.DataColumnMapping("State", "State"),
            New System.Data.Common.DataColumnMapping("Zip", "Zip"),
            New System.Data.Common.DataColumnMapping("HomePhone", "HomePhone"),
            New System.Data.Common.DataColumnMapping("WorkPhone", "WorkPhone"),
            New System.Data.Common.DataColumnMapping("CellPhone", "CellPhone"),
            New System.Data.Common.DataColumnMapping("Fax", "Fax"),
            New System.Data.Common.DataColumnMapping("Email", "Email"),
            New System.Data.Common.DataColumnMapping("Address2", "Address2"),
            New System.Data.Common.DataColumnMapping("BirthDate", "BirthDate"),
            New System.Data.Common.DataColumnMapping("FirstInDate", "FirstInDate"),
            New System.Data.Common.DataColumnMapping("LastInDate", "LastInDate"),
            New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"),
            New System.Data.Common.DataColumnMapping("Client_Type", "Client_Type"),
            New System.Data.Common.DataColumnMapping("Comments", "Comments"),
            New System.Data.Common.DataColumnMapping("SendMail", "SendMail"),
            New System.Data.Common.DataColumnMapping("EmpID", "EmpID")})})
        Me.ClientAdapter.UpdateCommand = Me.OleDbCommand9
        '
        'OleDbCommand6
        '
        Me.OleDbCommand6.CommandText = resources.GetString("OleDbCommand6.CommandText")
        Me.OleDbCommand6.Connection = Me.OleDbConnection1
        Me.OleDbCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fname", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fname", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Lname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Lname", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lname", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Address", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Address", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_City", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_City", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_State", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_State", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Zip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Zip", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HomePhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HomePhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HomePhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HomePhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkPhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_CellPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CellPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CellPhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CellPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fax", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fax", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Address2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address2", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Address2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_BirthDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BirthDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BirthDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BirthDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FirstInDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FirstInDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FirstInDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstInDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LastInDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastInDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastInDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastInDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Client_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_SendMail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendMail", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SendMail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendMail", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = resources.GetString("OleDbCommand7.CommandText")
        Me.OleDbCommand7.Connection = Me.OleDbConnection1
        Me.OleDbCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Fname", System.Data.OleDb.OleDbType.VarWChar, 0, "Fname"),
            New System.Data.OleDb.OleDbParameter("Lname", System.Data.OleDb.OleDbType.VarWChar, 0, "Lname"),
            New System.Data.OleDb.OleDbParameter("Address", System.Data.OleDb.OleDbType.VarWChar, 0, "Address"),
            New System.Data.OleDb.OleDbParameter("City", System.Data.OleDb.OleDbType.VarWChar, 0, "City"),
            New System.Data.OleDb.OleDbParameter("State", System.Data.OleDb.OleDbType.VarWChar, 0, "State"),
            New System.Data.OleDb.OleDbParameter("Zip", System.Data.OleDb.OleDbType.VarWChar, 0, "Zip"),
            New System.Data.OleDb.OleDbParameter("HomePhone", System.Data.OleDb.OleDbType.VarWChar, 0, "HomePhone"),
            New System.Data.OleDb.OleDbParameter("WorkPhone", System.Data.OleDb.OleDbType.VarWChar, 0, "WorkPhone"),
            New System.Data.OleDb.OleDbParameter("CellPhone", System.Data.OleDb.OleDbType.VarWChar, 0, "CellPhone"),
            New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 0, "Fax"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("Address2", System.Data.OleDb.OleDbType.VarWChar, 0, "Address2"),
            New System.Data.OleDb.OleDbParameter("BirthDate", System.Data.OleDb.OleDbType.[Date], 0, "BirthDate"),
            New System.Data.OleDb.OleDbParameter("FirstInDate", System.Data.OleDb.OleDbType.[Date], 0, "FirstInDate"),
            New System.Data.OleDb.OleDbParameter("LastInDate", System.Data.OleDb.OleDbType.[Date], 0, "LastInDate"),
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "Emp_ID"),
            New System.Data.OleDb.OleDbParameter("Client_Type", System.Data.OleDb.OleDbType.[Integer], 0, "Client_Type"),
            New System.Data.OleDb.OleDbParameter("Comments", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Comments"),
            New System.Data.OleDb.OleDbParameter("SendMail", System.Data.OleDb.OleDbType.[Integer], 0, "SendMail"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, "EmpID")})
        '
        'OleDbCommand8
        '
        Me.OleDbCommand8.CommandText = "SELECT Fname,Lname,Address,City,State,Zip,Left(Email,80) as Email FROM Client"
        Me.OleDbCommand8.Connection = Me.OleDbConnection1
        '
        'OleDbCommand9
        '
        Me.OleDbCommand9.CommandText = resources.GetString("OleDbCommand9.CommandText")
        Me.OleDbCommand9.Connection = Me.OleDbConnection1
        Me.OleDbCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Fname", System.Data.OleDb.OleDbType.VarWChar, 0, "Fname"),
            New System.Data.OleDb.OleDbParameter("Lname", System.Data.OleDb.OleDbType.VarWChar, 0, "Lname"),
            New System.Data.OleDb.OleDbParameter("Address", System.Data.OleDb.OleDbType.VarWChar, 0, "Address"),
            New System.Data.OleDb.OleDbParameter("City", System.Data.OleDb.OleDbType.VarWChar, 0, "City"),
            New System.Data.OleDb.OleDbParameter("State", System.Data.OleDb.OleDbType.VarWChar, 0, "State"),
            New System.Data.OleDb.OleDbParameter("Zip", System.Data.OleDb.OleDbType.VarWChar, 0, "Zip"),
            New System.Data.OleDb.OleDbParameter("HomePhone", System.Data.OleDb.OleDbType.VarWChar, 0, "HomePhone"),
            New System.Data.OleDb.OleDbParameter("WorkPhone", System.Data.OleDb.OleDbType.VarWChar, 0, "WorkPhone"),
            New System.Data.OleDb.OleDbParameter("CellPhone", System.Data.OleDb.OleDbType.VarWChar, 0, "CellPhone"),
            New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 0, "Fax"),
            New System.Data.OleDb.OleDbParameter("Email", System.Data.OleDb.OleDbType.VarWChar, 0, "Email"),
            New System.Data.OleDb.OleDbParameter("Address2", System.Data.OleDb.OleDbType.VarWChar, 0, "Address2"),
            New System.Data.OleDb.OleDbParameter("BirthDate", System.Data.OleDb.OleDbType.[Date], 0, "BirthDate"),
            New System.Data.OleDb.OleDbParameter("FirstInDate", System.Data.OleDb.OleDbType.[Date], 0, "FirstInDate"),
            New System.Data.OleDb.OleDbParameter("LastInDate", System.Data.OleDb.OleDbType.[Date], 0, "LastInDate"),
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "Emp_ID"),
            New System.Data.OleDb.OleDbParameter("Client_Type", System.Data.OleDb.OleDbType.[Integer], 0, "Client_Type"),
            New System.Data.OleDb.OleDbParameter("Comments", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Comments"),
            New System.Data.OleDb.OleDbParameter("SendMail", System.Data.OleDb.OleDbType.[Integer], 0, "SendMail"),
            New System.Data.OleDb.OleDbParameter("EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, "EmpID"),
            New System.Data.OleDb.OleDbParameter("Original_Client_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fname", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fname", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Lname", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lname", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Lname", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lname", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Address", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Address", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_City", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_City", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_State", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_State", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Zip", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Zip", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_HomePhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HomePhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_HomePhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HomePhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_WorkPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "WorkPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_WorkPhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WorkPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_CellPhone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CellPhone", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_CellPhone", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CellPhone", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fax", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fax", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fax", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fax", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Email", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Email", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Email", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Address2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Address2", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Address2", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Address2", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_BirthDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BirthDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BirthDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BirthDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FirstInDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FirstInDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FirstInDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstInDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LastInDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastInDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastInDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastInDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Client_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Client_Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Client_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_SendMail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SendMail", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_SendMail", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SendMail", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_EmpID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_EmpID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "EmpID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.OffsetY)
        Me.Panel1.Controls.Add(Me.OffsetX)
        Me.Panel1.Location = New System.Drawing.Point(0, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(725, 75)
        Me.Panel1.TabIndex = 24
        Me.Panel1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(256, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Label Offset from Top"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Label Offset from Left"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(63, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(455, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Offset One Label as written. Repeate to all other label offsets, then print first" &
    " page of labels"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(656, 42)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 19)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "Done"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'OffsetY
        '
        Me.OffsetY.DecimalPlaces = 2
        Me.OffsetY.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.OffsetY.Location = New System.Drawing.Point(400, 41)
        Me.OffsetY.Name = "OffsetY"
        Me.OffsetY.Size = New System.Drawing.Size(58, 20)
        Me.OffsetY.TabIndex = 23
        Me.OffsetY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.OffsetY.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'OffsetX
        '
        Me.OffsetX.DecimalPlaces = 2
        Me.OffsetX.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.OffsetX.Location = New System.Drawing.Point(157, 43)
        Me.OffsetX.Name = "OffsetX"
        Me.OffsetX.Size = New System.Drawing.Size(58, 20)
        Me.OffsetX.TabIndex = 22
        Me.OffsetX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.OffsetX.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'DatePanel
        '
        Me.DatePanel.Controls.Add(Me.Button4)
        Me.DatePanel.Controls.Add(Me.Label7)
        Me.DatePanel.Controls.Add(Me.ClientTypeComboBox)
        Me.DatePanel.Controls.Add(Me.rbSince)
        Me.DatePanel.Controls.Add(Me.cbEmail)
        Me.DatePanel.Controls.Add(Me.Button3)
        Me.DatePanel.Controls.Add(Me.Button2)
        Me.DatePanel.Controls.Add(Me.CustPanel)
        Me.DatePanel.Controls.Add(Me.ButtonLabel)
        Me.DatePanel.Controls.Add(Me.Label6)
        Me.DatePanel.Controls.Add(Me.rbBirthDate)
        Me.DatePanel.Controls.Add(Me.rbLastIn)
        Me.DatePanel.Controls.Add(Me.rbFirstIn)
        Me.DatePanel.Controls.Add(Me.rbAllClients)
        Me.DatePanel.Controls.Add(Me.DateTitle)
        Me.DatePanel.Controls.Add(Me.Label4)
        Me.DatePanel.Controls.Add(Me.EndDate)
        Me.DatePanel.Controls.Add(Me.StartDate)
        Me.DatePanel.Controls.Add(Me.Label5)
        Me.DatePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.DatePanel.Location = New System.Drawing.Point(0, 0)
        Me.DatePanel.Name = "DatePanel"
        Me.DatePanel.Size = New System.Drawing.Size(726, 152)
        Me.DatePanel.TabIndex = 26
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Location = New System.Drawing.Point(623, 117)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(99, 24)
        Me.Button4.TabIndex = 35
        Me.Button4.Text = "PopUp Preview"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(203, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Client Type Filter"
        '
        'ClientTypeComboBox
        '
        Me.ClientTypeComboBox.DataSource = Me.ClientTypeBindingSource
        Me.ClientTypeComboBox.DisplayMember = "Type_Name"
        Me.ClientTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClientTypeComboBox.FormattingEnabled = True
        Me.ClientTypeComboBox.Location = New System.Drawing.Point(206, 120)
        Me.ClientTypeComboBox.Name = "ClientTypeComboBox"
        Me.ClientTypeComboBox.Size = New System.Drawing.Size(161, 21)
        Me.ClientTypeComboBox.TabIndex = 33
        Me.ClientTypeComboBox.ValueMember = "Type_ID"
        '
        'ClientTypeBindingSource
        '
        Me.ClientTypeBindingSource.DataMember = "ClientType"
        Me.ClientTypeBindingSource.DataSource = Me.SolvaRex
        '
        'rbSince
        '
        Me.rbSince.AutoSize = True
        Me.rbSince.Location = New System.Drawing.Point(540, 10)
        Me.rbSince.Name = "rbSince"
        Me.rbSince.Size = New System.Drawing.Size(119, 17)
        Me.rbSince.TabIndex = 33
        Me.rbSince.Text = "Most Recent Visit"
        Me.rbSince.UseVisualStyleBackColor = True
        '
        'cbEmail
        '
        Me.cbEmail.AutoSize = True
        Me.cbEmail.Location = New System.Drawing.Point(243, 73)
        Me.cbEmail.Name = "cbEmail"
        Me.cbEmail.Size = New System.Drawing.Size(165, 17)
        Me.cbEmail.TabIndex = 32
        Me.cbEmail.Text = "Automatically Sends E-Mails"
        Me.cbEmail.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(505, 117)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(112, 24)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "Print All Labels"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(388, 117)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 24)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Export Labels File"
        '
        'CustPanel
        '
        Me.CustPanel.Controls.Add(Me.ComboBox1)
        Me.CustPanel.Controls.Add(Me.combolabel)
        Me.CustPanel.Location = New System.Drawing.Point(459, 66)
        Me.CustPanel.Name = "CustPanel"
        Me.CustPanel.Size = New System.Drawing.Size(243, 45)
        Me.CustPanel.TabIndex = 30
        Me.CustPanel.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(234, 21)
        Me.ComboBox1.TabIndex = 23
        '
        'combolabel
        '
        Me.combolabel.AutoSize = True
        Me.combolabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combolabel.Location = New System.Drawing.Point(4, 0)
        Me.combolabel.Name = "combolabel"
        Me.combolabel.Size = New System.Drawing.Size(79, 13)
        Me.combolabel.TabIndex = 22
        Me.combolabel.Text = "Popup Label"
        '
        'ButtonLabel
        '
        Me.ButtonLabel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonLabel.Location = New System.Drawing.Point(12, 115)
        Me.ButtonLabel.Name = "ButtonLabel"
        Me.ButtonLabel.Size = New System.Drawing.Size(163, 24)
        Me.ButtonLabel.TabIndex = 18
        Me.ButtonLabel.Text = "Print Preview"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Date Option"
        '
        'rbBirthDate
        '
        Me.rbBirthDate.AutoSize = True
        Me.rbBirthDate.Location = New System.Drawing.Point(427, 10)
        Me.rbBirthDate.Name = "rbBirthDate"
        Me.rbBirthDate.Size = New System.Drawing.Size(107, 17)
        Me.rbBirthDate.TabIndex = 15
        Me.rbBirthDate.Text = "Date of Birthday"
        Me.rbBirthDate.UseVisualStyleBackColor = True
        '
        'rbLastIn
        '
        Me.rbLastIn.AutoSize = True
        Me.rbLastIn.Location = New System.Drawing.Point(293, 10)
        Me.rbLastIn.Name = "rbLastIn"
        Me.rbLastIn.Size = New System.Drawing.Size(128, 17)
        Me.rbLastIn.TabIndex = 14
        Me.rbLastIn.Text = "Date Since Last Visit"
        Me.rbLastIn.UseVisualStyleBackColor = True
        '
        'rbFirstIn
        '
        Me.rbFirstIn.AutoSize = True
        Me.rbFirstIn.Location = New System.Drawing.Point(160, 10)
        Me.rbFirstIn.Name = "rbFirstIn"
        Me.rbFirstIn.Size = New System.Drawing.Size(127, 17)
        Me.rbFirstIn.TabIndex = 13
        Me.rbFirstIn.Text = "Date Last First-Visit"
        Me.rbFirstIn.UseVisualStyleBackColor = True
        '
        'rbAllClients
        '
        Me.rbAllClients.AutoSize = True
        Me.rbAllClients.Checked = True
        Me.rbAllClients.Location = New System.Drawing.Point(91, 10)
        Me.rbAllClients.Name = "rbAllClients"
        Me.rbAllClients.Size = New System.Drawing.Size(70, 17)
        Me.rbAllClients.TabIndex = 12
        Me.rbAllClients.TabStop = True
        Me.rbAllClients.Text = "All Clients"
        Me.rbAllClients.UseVisualStyleBackColor = True
        '
        'DateTitle
        '
        Me.DateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTitle.Location = New System.Drawing.Point(12, 43)
        Me.DateTitle.Name = "DateTitle"
        Me.DateTitle.Size = New System.Drawing.Size(80, 16)
        Me.DateTitle.TabIndex = 11
        Me.DateTitle.Text = "Date Range"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(335, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "End Date"
        '
        'EndDate
        '
        Me.EndDate.Location = New System.Drawing.Point(394, 40)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(181, 20)
        Me.EndDate.TabIndex = 9
        '
        'StartDate
        '
        Me.StartDate.CustomFormat = "MM/dd/yyyy"
        Me.StartDate.Location = New System.Drawing.Point(145, 40)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(179, 20)
        Me.StartDate.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(88, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Start Date"
        '
        'EmpNameAdapter
        '
        Me.EmpNameAdapter.DeleteCommand = Me.OleDbCommand21
        Me.EmpNameAdapter.InsertCommand = Me.OleDbCommand22
        Me.EmpNameAdapter.SelectCommand = Me.OleDbCommand23
        Me.EmpNameAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ClientType", New System.Data.Common.DataColumnMapping() {
            New System.Data.Common.DataColumnMapping("Client_Type", "Client_Type"),
            New System.Data.Common.DataColumnMapping("Type_Name", "Type_Name"),
            New System.Data.Common.DataColumnMapping("LastVisit_Offset", "LastVisit_Offset"),
            New System.Data.Common.DataColumnMapping("FirstVisit_Offset", "FirstVisit_Offset"),
            New System.Data.Common.DataColumnMapping("DateFrom", "DateFrom"),
            New System.Data.Common.DataColumnMapping("StartDate", "StartDate"),
            New System.Data.Common.DataColumnMapping("DateTo", "DateTo"),
            New System.Data.Common.DataColumnMapping("BirthDate_Offset", "BirthDate_Offset"),
            New System.Data.Common.DataColumnMapping("Emp_ID", "Emp_ID"),
            New System.Data.Common.DataColumnMapping("Active", "Active"),
            New System.Data.Common.DataColumnMapping("Multi_Visit", "Multi_Visit")})})
        Me.EmpNameAdapter.UpdateCommand = Me.OleDbCommand24
        '
        'OleDbCommand21
        '
        Me.OleDbCommand21.CommandText = resources.GetString("OleDbCommand21.CommandText")
        Me.OleDbCommand21.Connection = Me.OleDbConnection1
        Me.OleDbCommand21.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Client_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type_Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type_Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LastVisit_Offset", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastVisit_Offset", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastVisit_Offset", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "LastVisit_Offset", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FirstVisit_Offset", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FirstVisit_Offset", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FirstVisit_Offset", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "FirstVisit_Offset", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_DateFrom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DateFrom", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DateFrom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateFrom", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_StartDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_StartDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_DateTo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DateTo", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DateTo", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateTo", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_BirthDate_Offset", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BirthDate_Offset", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BirthDate_Offset", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BirthDate_Offset", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Active", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Active", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbCommand22
        '
        Me.OleDbCommand22.CommandText = "INSERT INTO ClientType(Type_Name, LastVisit_Offset, FirstVisit_Offset, DateFrom" &
    ", StartDate, DateTo, BirthDate_Offset, Emp_ID, Active, Multi_Visit) VALUES (?, ?, ?, ?, ?, ?, ?, ?" &
    ", ?, ?)"
        Me.OleDbCommand22.Connection = Me.OleDbConnection1
        Me.OleDbCommand22.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Type_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Type_Name"),
            New System.Data.OleDb.OleDbParameter("LastVisit_Offset", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "LastVisit_Offset", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("FirstVisit_Offset", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "FirstVisit_Offset", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("DateFrom", System.Data.OleDb.OleDbType.VarWChar, 0, "DateFrom"),
            New System.Data.OleDb.OleDbParameter("StartDate", System.Data.OleDb.OleDbType.[Date], 0, "StartDate"),
            New System.Data.OleDb.OleDbParameter("DateTo", System.Data.OleDb.OleDbType.VarWChar, 0, "DateTo"),
            New System.Data.OleDb.OleDbParameter("BirthDate_Offset", System.Data.OleDb.OleDbType.VarWChar, 0, "BirthDate_Offset"),
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "Emp_ID"),
            New System.Data.OleDb.OleDbParameter("Active", System.Data.OleDb.OleDbType.[Boolean], 0, "Active"),
            New System.Data.OleDb.OleDbParameter("Multi_Visit", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Multi_Visit")})
        '
        'OleDbCommand23
        '
        Me.OleDbCommand23.CommandText = "SELECT Type_ID, Type_Name, Active, BeBack_Date, ReEval_Period, DateFrom, Emp_ID" &
    ", Multi_Visit FROM ClientType"
        Me.OleDbCommand23.Connection = Me.OleDbConnection1
        '
        'OleDbCommand24
        '
        Me.OleDbCommand24.CommandText = resources.GetString("OleDbCommand24.CommandText")
        Me.OleDbCommand24.Connection = Me.OleDbConnection1
        Me.OleDbCommand24.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Type_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Type_Name"),
            New System.Data.OleDb.OleDbParameter("LastVisit_Offset", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "LastVisit_Offset", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("FirstVisit_Offset", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "FirstVisit_Offset", System.Data.DataRowVersion.Current, Nothing),
            New System.Data.OleDb.OleDbParameter("DateFrom", System.Data.OleDb.OleDbType.VarWChar, 0, "DateFrom"),
            New System.Data.OleDb.OleDbParameter("StartDate", System.Data.OleDb.OleDbType.[Date], 0, "StartDate"),
            New System.Data.OleDb.OleDbParameter("DateTo", System.Data.OleDb.OleDbType.VarWChar, 0, "DateTo"),
            New System.Data.OleDb.OleDbParameter("BirthDate_Offset", System.Data.OleDb.OleDbType.VarWChar, 0, "BirthDate_Offset"),
            New System.Data.OleDb.OleDbParameter("Emp_ID", System.Data.OleDb.OleDbType.VarWChar, 0, "Emp_ID"),
            New System.Data.OleDb.OleDbParameter("Active", System.Data.OleDb.OleDbType.[Boolean], 0, "Active"),
            New System.Data.OleDb.OleDbParameter("Multi_Visit", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Multi_Visit"),
            New System.Data.OleDb.OleDbParameter("Original_Client_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Client_Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type_Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type_Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_LastVisit_Offset", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LastVisit_Offset", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_LastVisit_Offset", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "LastVisit_Offset", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_FirstVisit_Offset", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FirstVisit_Offset", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_FirstVisit_Offset", System.Data.OleDb.OleDbType.Numeric, 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(0, Byte), "FirstVisit_Offset", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_DateFrom", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DateFrom", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DateFrom", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateFrom", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_StartDate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_StartDate", System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StartDate", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_DateTo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DateTo", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_DateTo", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateTo", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_BirthDate_Offset", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BirthDate_Offset", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_BirthDate_Offset", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BirthDate_Offset", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Emp_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Emp_ID", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Emp_ID", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Active", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Active", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Active", System.Data.DataRowVersion.Original, Nothing)})
        '
        'MyApplicationBindingSource
        '
        Me.MyApplicationBindingSource.DataSource = GetType(My.MyApplication)
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "csv"
        Me.SaveFileDialog1.Filter = "(*.csv)|*.*"
        Me.SaveFileDialog1.Title = "Save Export File"
        '
        'ClientReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(726, 472)
        Me.Controls.Add(Me.C1PrintPreview1)
        Me.Controls.Add(Me.DatePanel)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Merge_Fields_Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Mass Mailing"
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1PrintPreview1.ResumeLayout(False)
        Me.C1PrintPreview1.PerformLayout()
        CType(Me.ClientLab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.OffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatePanel.ResumeLayout(False)
        Me.DatePanel.PerformLayout()
        CType(Me.ClientTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustPanel.ResumeLayout(False)
        Me.CustPanel.PerformLayout()
        CType(Me.MyApplicationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C1PrintPreview1 As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents OffsetX As System.Windows.Forms.NumericUpDown
    Friend WithEvents OffsetY As System.Windows.Forms.NumericUpDown
    Friend WithEvents ClientLab As C1.C1Report.C1Report
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents ClientAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DatePanel As System.Windows.Forms.Panel
    Friend WithEvents DateTitle As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rbBirthDate As System.Windows.Forms.RadioButton
    Friend WithEvents rbLastIn As System.Windows.Forms.RadioButton
    Friend WithEvents rbFirstIn As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllClients As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ButtonLabel As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents CustPanel As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents combolabel As System.Windows.Forms.Label
    Friend WithEvents EmpNameAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand21 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand22 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents MyApplicationBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cbEmail As System.Windows.Forms.CheckBox
    Friend WithEvents rbSince As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ClientTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ClientTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
End Namespace
