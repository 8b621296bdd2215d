Namespace AccountReports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountReportForm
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
            Dim FullNameLabel As System.Windows.Forms.Label
            Dim Label3 As System.Windows.Forms.Label
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AccountReportForm))
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.CheckBox1 = New System.Windows.Forms.CheckBox()
            Me.FullNameComboBox = New System.Windows.Forms.ComboBox()
            Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
            Me.MySolvaRex = New SolvaRex.SolvaRexDataSet()
            Me.StartDate = New System.Windows.Forms.DateTimePicker()
            Me.Button1 = New System.Windows.Forms.Button()
            Me.C1PrintPreview1 = New C1.Win.C1Preview.C1PrintPreviewControl()
            Me.Invoice = New C1.C1Report.C1Report()
            Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
            FullNameLabel = New System.Windows.Forms.Label()
            Label3 = New System.Windows.Forms.Label()
            Me.Panel1.SuspendLayout()
            CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.MySolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.C1PrintPreview1.SuspendLayout()
            CType(Me.Invoice, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'FullNameLabel
            '
            FullNameLabel.AutoSize = True
            FullNameLabel.Location = New System.Drawing.Point(286, 28)
            FullNameLabel.Name = "FullNameLabel"
            FullNameLabel.Size = New System.Drawing.Size(36, 13)
            FullNameLabel.TabIndex = 8
            FullNameLabel.Text = "Client:"
            '
            'Label3
            '
            Label3.AutoSize = True
            Label3.Location = New System.Drawing.Point(27, 9)
            Label3.Name = "Label3"
            Label3.Size = New System.Drawing.Size(116, 13)
            Label3.TabIndex = 10
            Label3.Text = "Transaction End Date:"
            '
            'Panel1
            '
            Me.Panel1.Controls.Add(Me.CheckBox1)
            Me.Panel1.Controls.Add(Label3)
            Me.Panel1.Controls.Add(FullNameLabel)
            Me.Panel1.Controls.Add(Me.FullNameComboBox)
            Me.Panel1.Controls.Add(Me.StartDate)
            Me.Panel1.Controls.Add(Me.Button1)
            Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
            Me.Panel1.Location = New System.Drawing.Point(0, 0)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.Size = New System.Drawing.Size(809, 83)
            Me.Panel1.TabIndex = 22
            '
            'CheckBox1
            '
            Me.CheckBox1.AutoSize = True
            Me.CheckBox1.Checked = True
            Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
            Me.CheckBox1.Location = New System.Drawing.Point(35, 52)
            Me.CheckBox1.Name = "CheckBox1"
            Me.CheckBox1.Size = New System.Drawing.Size(121, 17)
            Me.CheckBox1.TabIndex = 11
            Me.CheckBox1.Text = "Show Subreports"
            Me.CheckBox1.UseVisualStyleBackColor = True
            '
            'FullNameComboBox
            '
            Me.FullNameComboBox.DataSource = Me.ClientBindingSource
            Me.FullNameComboBox.DisplayMember = "FullName"
            Me.FullNameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.FullNameComboBox.FormattingEnabled = True
            Me.FullNameComboBox.Location = New System.Drawing.Point(328, 25)
            Me.FullNameComboBox.Name = "FullNameComboBox"
            Me.FullNameComboBox.Size = New System.Drawing.Size(198, 21)
            Me.FullNameComboBox.TabIndex = 9
            Me.FullNameComboBox.ValueMember = "Client_ID"
            '
            'ClientBindingSource
            '
            Me.ClientBindingSource.DataMember = "Client"
            Me.ClientBindingSource.DataSource = Me.MySolvaRex
            '
            'MySolvaRex
            '
            Me.MySolvaRex.DataSetName = "dsPayPlan"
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
            Me.Button1.Location = New System.Drawing.Point(654, 33)
            Me.Button1.Name = "Button1"
            Me.Button1.Size = New System.Drawing.Size(112, 24)
            Me.Button1.TabIndex = 2
            Me.Button1.Text = "Show/Refresh"
            '
            'C1PrintPreview1
            '
            Me.C1PrintPreview1.AvailablePreviewActions = CType(1937243932, C1.Win.C1Preview.C1PreviewActionFlags)
            Me.C1PrintPreview1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.C1PrintPreview1.Location = New System.Drawing.Point(0, 83)
            Me.C1PrintPreview1.Name = "C1PrintPreview1"
            Me.C1PrintPreview1.NavigationPanelVisible = False
            '
            'C1PrintPreview1.PreviewOutlineView
            '
            Me.C1PrintPreview1.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill
            Me.C1PrintPreview1.PreviewOutlineView.Location = New System.Drawing.Point(0, 0)
            Me.C1PrintPreview1.PreviewOutlineView.Name = "PreviewOutlineView"
            Me.C1PrintPreview1.PreviewOutlineView.Size = New System.Drawing.Size(165, 427)
            Me.C1PrintPreview1.PreviewOutlineView.TabIndex = 0
            Me.C1PrintPreview1.PreviewPane.IntegrateExternalTools = True
            Me.C1PrintPreview1.PreviewPane.TabIndex = 0
            Me.C1PrintPreview1.PreviewPane.ZoomMode = C1.Win.C1Preview.ZoomModeEnum.ActualSize
            '
            'C1PrintPreview1.PreviewTextSearchPanel
            '
            Me.C1PrintPreview1.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right
            Me.C1PrintPreview1.PreviewTextSearchPanel.Location = New System.Drawing.Point(550, 0)
            Me.C1PrintPreview1.PreviewTextSearchPanel.MinimumSize = New System.Drawing.Size(180, 240)
            Me.C1PrintPreview1.PreviewTextSearchPanel.Name = "PreviewTextSearchPanel"
            Me.C1PrintPreview1.PreviewTextSearchPanel.Size = New System.Drawing.Size(180, 453)
            Me.C1PrintPreview1.PreviewTextSearchPanel.TabIndex = 0
            Me.C1PrintPreview1.PreviewTextSearchPanel.Visible = False
            '
            'C1PrintPreview1.PreviewThumbnailView
            '
            Me.C1PrintPreview1.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill
            Me.C1PrintPreview1.PreviewThumbnailView.Location = New System.Drawing.Point(0, 0)
            Me.C1PrintPreview1.PreviewThumbnailView.Name = "PreviewThumbnailView"
            Me.C1PrintPreview1.PreviewThumbnailView.Size = New System.Drawing.Size(165, 427)
            Me.C1PrintPreview1.PreviewThumbnailView.TabIndex = 0
            Me.C1PrintPreview1.PreviewThumbnailView.UseImageAsThumbnail = False
            Me.C1PrintPreview1.Size = New System.Drawing.Size(809, 449)
            Me.C1PrintPreview1.TabIndex = 23
            Me.C1PrintPreview1.Text = "C1PrintPreviewControl1"
            '
            'C1PrintPreview1.ToolBars
            '
            Me.C1PrintPreview1.ToolBars.File.Open.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.Open.Image"), System.Drawing.Image)
            Me.C1PrintPreview1.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.C1PrintPreview1.ToolBars.File.Open.Name = "Open"
            Me.C1PrintPreview1.ToolBars.File.Open.Size = New System.Drawing.Size(32, 22)
            Me.C1PrintPreview1.ToolBars.File.Open.Tag = "Open"
            Me.C1PrintPreview1.ToolBars.File.Open.ToolTipText = "Open"
            Me.C1PrintPreview1.ToolBars.File.Open.Visible = False
            Me.C1PrintPreview1.ToolBars.File.PageSetup.Name = "PageSetup"
            Me.C1PrintPreview1.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.File.Print.Name = "Print"
            Me.C1PrintPreview1.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.File.Reflow.Name = "Reflow"
            Me.C1PrintPreview1.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.File.Save.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.Save.Image"), System.Drawing.Image)
            Me.C1PrintPreview1.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.C1PrintPreview1.ToolBars.File.Save.Name = "Save"
            Me.C1PrintPreview1.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.File.Save.Tag = "Save"
            Me.C1PrintPreview1.ToolBars.File.Save.ToolTipText = "Save"
            Me.C1PrintPreview1.ToolBars.File.Save.Visible = False
            Me.C1PrintPreview1.ToolBars.File.ToolTipPageSetup = ""
            Me.C1PrintPreview1.ToolBars.File.ToolTipPrint = ""
            Me.C1PrintPreview1.ToolBars.File.ToolTipReflow = ""
            Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Name = "GoFirst"
            Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Name = "GoLast"
            Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Name = "GoNext"
            Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Name = "GoPrev"
            Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Name = "HistoryNext"
            Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(16, 22)
            Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Name = "HistoryPrev"
            Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(16, 22)
            Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Name = "LblOfPages"
            Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Size = New System.Drawing.Size(0, 22)
            Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Name = "LblPage"
            Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Size = New System.Drawing.Size(0, 22)
            Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToFirstPage = ""
            Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToLastPage = ""
            Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToNextPage = ""
            Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToPrevPage = ""
            Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryNext = ""
            Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryPrev = ""
            Me.C1PrintPreview1.ToolBars.Navigation.ToolTipPageNo = Nothing
            Me.C1PrintPreview1.ToolBars.Page.Continuous.Name = "Continuous"
            Me.C1PrintPreview1.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Page.Facing.Name = "Facing"
            Me.C1PrintPreview1.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Name = "FacingContinuous"
            Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Page.Single.Name = "Single"
            Me.C1PrintPreview1.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Page.ToolTipViewContinuous = ""
            Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacing = ""
            Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacingContinuous = ""
            Me.C1PrintPreview1.ToolBars.Page.ToolTipViewSinglePage = ""
            Me.C1PrintPreview1.ToolBars.Text.Find.Name = "Find"
            Me.C1PrintPreview1.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Text.Hand.Name = "Hand"
            Me.C1PrintPreview1.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Text.SelectText.Name = "SelectText"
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
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Name = "ZoomIn"
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Name = "ZoomInTool"
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Size = New System.Drawing.Size(67, 22)
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Name = "ZoomOut"
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Name = "ZoomOutTool"
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Size = New System.Drawing.Size(67, 22)
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool, Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool})
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Name = "ZoomTool"
            Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(16, 22)
            '
            'Invoice
            '
            Me.Invoice.ReportDefinition = resources.GetString("Invoice.ReportDefinition")
            Me.Invoice.ReportName = "Invoice"
            '
            'OleDbConnection1
            '
            Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
            '
            'AccountReportForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(809, 532)
            Me.Controls.Add(Me.C1PrintPreview1)
            Me.Controls.Add(Me.Panel1)
            Me.Name = "OnAccount"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "On Account Report"
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MySolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.C1PrintPreview1.ResumeLayout(False)
            Me.C1PrintPreview1.PerformLayout()
            CType(Me.Invoice, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

      End Sub

      Friend WithEvents Panel1 As System.Windows.Forms.Panel
      Friend WithEvents Button1 As System.Windows.Forms.Button
      Friend WithEvents C1PrintPreview1 As C1.Win.C1Preview.C1PrintPreviewControl
      Friend WithEvents Invoice As C1.C1Report.C1Report
      Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
      Friend WithEvents FullNameComboBox As System.Windows.Forms.ComboBox
      Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
      Friend WithEvents MySolvaRex As SolvaRex.SolvaRexDataSet
      Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
      Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection

End Class
End Namespace
