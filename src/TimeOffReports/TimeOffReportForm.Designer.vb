Namespace TimeOffReports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeOffReportForm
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
        Me.components = New System.ComponentModel.Container
        Dim DoEventsLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim WinFormLabel1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeOffReportForm))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EndDate = New System.Windows.Forms.DateTimePicker
        Me.FullNameComboBox = New System.Windows.Forms.ComboBox
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MySolvaRex = New Global.SolvaRex.SolvaRexDataSet
        Me.StartDate = New System.Windows.Forms.DateTimePicker
        Me.Button1 = New System.Windows.Forms.Button
        Me.C1PrintPreview1 = New C1.Win.C1Preview.C1PrintPreviewControl
        Me.EmployeeTimeOff = New C1.C1Report.C1Report
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        DoEventsLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        WinFormLabel1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MySolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1PrintPreview1.SuspendLayout()
        CType(Me.EmployeeTimeOff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DoEventsLabel
        '
        DoEventsLabel.AutoSize = True
        DoEventsLabel.Location = New System.Drawing.Point(431, 9)
        DoEventsLabel.Name = "DoEventsLabel"
        DoEventsLabel.Size = New System.Drawing.Size(56, 13)
        DoEventsLabel.TabIndex = 8
        DoEventsLabel.Text = "Employee"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(27, 9)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(55, 13)
        Label1.TabIndex = 10
        Label1.Text = "Start Date"
        '
        'WinFormLabel1
        '
        WinFormLabel1.AutoSize = True
        WinFormLabel1.Location = New System.Drawing.Point(225, 9)
        WinFormLabel1.Name = "WinFormLabel1"
        WinFormLabel1.Size = New System.Drawing.Size(52, 13)
        WinFormLabel1.TabIndex = 12
        WinFormLabel1.Text = "End Date"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(WinFormLabel1)
        Me.Panel1.Controls.Add(Me.EndDate)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(DoEventsLabel)
        Me.Panel1.Controls.Add(Me.FullNameComboBox)
        Me.Panel1.Controls.Add(Me.StartDate)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(809, 66)
        Me.Panel1.TabIndex = 22
        '
        'EndDate
        '
        Me.EndDate.Location = New System.Drawing.Point(228, 25)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(192, 20)
        Me.EndDate.TabIndex = 11
        '
        'FullNameComboBox
        '
        Me.FullNameComboBox.DataSource = Me.EmployeeBindingSource
        Me.FullNameComboBox.DisplayMember = "Name"
        Me.FullNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FullNameComboBox.FormattingEnabled = True
        Me.FullNameComboBox.Location = New System.Drawing.Point(434, 25)
        Me.FullNameComboBox.Name = "FullNameComboBox"
        Me.FullNameComboBox.Size = New System.Drawing.Size(222, 21)
        Me.FullNameComboBox.TabIndex = 9
        Me.FullNameComboBox.ValueMember = "Emp_Id"
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataMember = "Employee"
        Me.EmployeeBindingSource.DataSource = Me.MySolvaRex
        '
        'MySolvaRex
        '
        Me.MySolvaRex.DataSetName = "SolvaRex"
        Me.MySolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StartDate
        '
        Me.StartDate.Location = New System.Drawing.Point(30, 25)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(192, 20)
        Me.StartDate.TabIndex = 8
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(693, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 24)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "&Refresh"
        '
        'C1PrintPreview1
        '
        Me.C1PrintPreview1.AvailablePreviewActions = CType(1937243932, C1.Win.C1Preview.C1PreviewActionFlags)
        Me.C1PrintPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.Location = New System.Drawing.Point(0, 66)
        Me.C1PrintPreview1.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.NavigationPanelVisible = False
        '
        '
        '
        Me.C1PrintPreview1.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewOutlineView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewOutlineView.Name = ""
        Me.C1PrintPreview1.PreviewOutlineView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewOutlineView.TabIndex = 0
        Me.C1PrintPreview1.PreviewPane.IntegrateExternalTools = True
        Me.C1PrintPreview1.PreviewPane.TabIndex = 0
        Me.C1PrintPreview1.PreviewPane.ZoomMode = CType(1, C1.Win.C1Preview.ZoomModeEnum)
        '
        '
        '
        Me.C1PrintPreview1.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.C1PrintPreview1.PreviewTextSearchPanel.Location = New System.Drawing.Point(550, 0)
        Me.C1PrintPreview1.PreviewTextSearchPanel.MinimumSize = New System.Drawing.Size(180, 240)
        Me.C1PrintPreview1.PreviewTextSearchPanel.Name = "Search"
        Me.C1PrintPreview1.PreviewTextSearchPanel.Size = New System.Drawing.Size(180, 453)
        Me.C1PrintPreview1.PreviewTextSearchPanel.TabIndex = 0
        Me.C1PrintPreview1.PreviewTextSearchPanel.Visible = False
        '
        '
        '
        Me.C1PrintPreview1.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewThumbnailView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewThumbnailView.Name = ""
        Me.C1PrintPreview1.PreviewThumbnailView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewThumbnailView.TabIndex = 0
        Me.C1PrintPreview1.PreviewThumbnailView.UseImageAsThumbnail = False
        Me.C1PrintPreview1.Size = New System.Drawing.Size(809, 466)
        Me.C1PrintPreview1.TabIndex = 23
        Me.C1PrintPreview1.Text = "C1PrintPreviewControl1"
        Me.C1PrintPreview1.ToolBars.File.Open.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Open.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Open.Name = "Open"
        Me.C1PrintPreview1.ToolBars.File.Open.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreview1.ToolBars.File.Open.Tag = ""
        Me.C1PrintPreview1.ToolBars.File.Open.ToolTipText = "Open Preview..."
        Me.C1PrintPreview1.ToolBars.File.Open.Visible = False
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Name = "FilePageSetup"
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Print.Name = "FilePrint"
        Me.C1PrintPreview1.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Reflow.Name = "FileReflow"
        Me.C1PrintPreview1.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Save.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Save.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Save.Name = "Save"
        Me.C1PrintPreview1.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Save.Tag = ""
        Me.C1PrintPreview1.ToolBars.File.Save.ToolTipText = "Save ReportPreview..."
        Me.C1PrintPreview1.ToolBars.File.Save.Visible = False
        Me.C1PrintPreview1.ToolBars.File.ToolTipPageSetup = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipPrint = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipReflow = ""
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Name = "NavigationFirst"
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Name = "NavigationLast"
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Name = "NavigationNext"
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Name = "NavigationPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Name = "NavigationHistoryNext"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Name = "NavigationHistoryPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Name = "of XX Pages"
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Size = New System.Drawing.Size(0, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Name = "Page:"
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Size = New System.Drawing.Size(0, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToFirstPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToLastPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToNextPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToPrevPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryNext = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryPrev = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipPageNo = Nothing
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Name = "PageContinuous"
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.Facing.Name = "PageFacing"
        Me.C1PrintPreview1.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Name = "PageFacingCont"
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.Single.Name = "PageSingle"
        Me.C1PrintPreview1.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacing = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacingContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewSinglePage = ""
        Me.C1PrintPreview1.ToolBars.Text.Find.Name = "TextFind"
        Me.C1PrintPreview1.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Text.Hand.Name = "TextHand"
        Me.C1PrintPreview1.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Name = "TextSelect"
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
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Name = "ZoomZoomIn"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Name = " 200%"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Size = New System.Drawing.Size(67, 22)
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Name = "ZoomZoomOut"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Name = " 50%"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Size = New System.Drawing.Size(67, 22)
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool, Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool})
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Name = "ZoomTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(16, 22)
        '
        'EmployeeTimeOff
        '
        Me.EmployeeTimeOff.ReportDefinition = resources.GetString("EmployeeTimeOff.ReportDefinition")
        Me.EmployeeTimeOff.ReportName = "EmployeeTimeOff"
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'EmployeeTimeOff_Preview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 532)
        Me.Controls.Add(Me.C1PrintPreview1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "EmployeeTimeOff_Preview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EmployeeTimeOff"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MySolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1PrintPreview1.ResumeLayout(False)
        Me.C1PrintPreview1.PerformLayout()
        CType(Me.EmployeeTimeOff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents C1PrintPreview1 As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents FullNameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MySolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents EmployeeTimeOff As C1.C1Report.C1Report
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
End Class
End Namespace
