Namespace App.Reporting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPreviewForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportPreviewForm))
        Me.C1PrintPreview1 = New C1.Win.C1Preview.C1PrintPreviewControl()
        Me.C1Report1 = New C1.C1Report.C1Report()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1PrintPreview1.SuspendLayout()
        CType(Me.C1Report1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1PrintPreview1
        '
        Me.C1PrintPreview1.AvailablePreviewActions = CType(1937243932, C1.Win.C1Preview.C1PreviewActionFlags)
        Me.C1PrintPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.NavigationPanelVisible = False
        '
        'C1PrintPreview1.PreviewOutlineView
        '
        Me.C1PrintPreview1.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewOutlineView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewOutlineView.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.PreviewOutlineView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewOutlineView.TabIndex = 0
        '
        'C1PrintPreview1.PreviewPane
        '
        Me.C1PrintPreview1.PreviewPane.IntegrateExternalTools = True
        Me.C1PrintPreview1.PreviewPane.TabIndex = 0
        Me.C1PrintPreview1.PreviewPane.ZoomMode = CType(0, C1.Win.C1Preview.ZoomModeEnum)
        '
        'C1PrintPreview1.PreviewTextSearchPanel
        '
        Me.C1PrintPreview1.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.C1PrintPreview1.PreviewTextSearchPanel.Location = New System.Drawing.Point(530, 0)
        Me.C1PrintPreview1.PreviewTextSearchPanel.MinimumSize = New System.Drawing.Size(200, 240)
        Me.C1PrintPreview1.PreviewTextSearchPanel.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.PreviewTextSearchPanel.Size = New System.Drawing.Size(200, 453)
        Me.C1PrintPreview1.PreviewTextSearchPanel.TabIndex = 0
        Me.C1PrintPreview1.PreviewTextSearchPanel.Visible = False
        '
        'C1PrintPreview1.PreviewThumbnailView
        '
        Me.C1PrintPreview1.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewThumbnailView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewThumbnailView.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.PreviewThumbnailView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewThumbnailView.TabIndex = 0
        Me.C1PrintPreview1.PreviewThumbnailView.UseImageAsThumbnail = False
        Me.C1PrintPreview1.Size = New System.Drawing.Size(920, 609)
        Me.C1PrintPreview1.TabIndex = 26
        Me.C1PrintPreview1.Text = "C1PrintPreview1"
        '
        'C1PrintPreview1.ToolBars.File.Open
        '
        Me.C1PrintPreview1.ToolBars.File.Open.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Open.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Open.Name = "tool_Open"
        Me.C1PrintPreview1.ToolBars.File.Open.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreview1.ToolBars.File.Open.Tag = "Open"
        Me.C1PrintPreview1.ToolBars.File.Open.ToolTipText = "Open"
        Me.C1PrintPreview1.ToolBars.File.Open.Visible = False
        '
        'C1PrintPreview1.ToolBars.File.PageSetup
        '
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Name = "tool_PageSetup"
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.File.Print
        '
        Me.C1PrintPreview1.ToolBars.File.Print.Name = "tool_Print"
        Me.C1PrintPreview1.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.File.Reflow
        '
        Me.C1PrintPreview1.ToolBars.File.Reflow.Name = "tool_Reflow"
        Me.C1PrintPreview1.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.File.Save
        '
        Me.C1PrintPreview1.ToolBars.File.Save.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Save.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Save.Name = "tool_Save"
        Me.C1PrintPreview1.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Save.Tag = "Save"
        Me.C1PrintPreview1.ToolBars.File.Save.ToolTipText = "Save"
        Me.C1PrintPreview1.ToolBars.File.Save.Visible = False
        '
        'C1PrintPreview1.ToolBars.File
        '
        Me.C1PrintPreview1.ToolBars.File.ToolTipPageSetup = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipPrint = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipReflow = ""
        '
        'C1PrintPreview1.ToolBars.Navigation.GoFirst
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Name = "tool_GoFirstPage"
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.GoLast
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Name = "tool_GoLastPage"
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.GoNext
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Name = "tool_GoNextPage"
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.GoPrev
        '
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Name = "tool_GoPrevPage"
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.HistoryNext
        '
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Name = "tool_HistoryNext"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(16, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.HistoryPrev
        '
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Name = "tool_HistoryPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(16, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.LblOfPages
        '
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Name = "tool_LblOfPages"
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Size = New System.Drawing.Size(0, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation.LblPage
        '
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Name = "tool_lblPage"
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Size = New System.Drawing.Size(0, 22)
        '
        'C1PrintPreview1.ToolBars.Navigation
        '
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
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Name = "tool_ContinuousPages"
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page.Facing
        '
        Me.C1PrintPreview1.ToolBars.Page.Facing.Name = "tool_FacingPages"
        Me.C1PrintPreview1.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page.FacingContinuous
        '
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Name = "tool_FacingContinuousPages"
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page.Single
        '
        Me.C1PrintPreview1.ToolBars.Page.Single.Name = "tool_SinglePage"
        Me.C1PrintPreview1.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Page
        '
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacing = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacingContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewSinglePage = ""
        '
        'C1PrintPreview1.ToolBars.Text.Find
        '
        Me.C1PrintPreview1.ToolBars.Text.Find.Name = "tool_Find"
        Me.C1PrintPreview1.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Text.Hand
        '
        Me.C1PrintPreview1.ToolBars.Text.Hand.Name = "tool_HandTool"
        Me.C1PrintPreview1.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Text.SelectText
        '
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Name = "tool_SelectTextTool"
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Text
        '
        Me.C1PrintPreview1.ToolBars.Text.ToolTipFind = ""
        Me.C1PrintPreview1.ToolBars.Text.ToolTipToolHand = ""
        Me.C1PrintPreview1.ToolBars.Text.ToolTipToolTextSelect = ""
        '
        'C1PrintPreview1.ToolBars.Zoom
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipToolZoomIn = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipToolZoomOut = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomFactor = Nothing
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomIn = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomOut = ""
        Me.C1PrintPreview1.ToolBars.Zoom.ToolTipZoomTool = ""
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomIn
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Name = "tool_ZoomIn"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomInTool
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Name = "tool_25pctTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Size = New System.Drawing.Size(67, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomOut
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Name = "tool_ZoomOut"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomOutTool
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Name = "tool_10pctTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Size = New System.Drawing.Size(67, 22)
        '
        'C1PrintPreview1.ToolBars.Zoom.ZoomTool
        '
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool, Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool})
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Name = "tool_Zoom"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(16, 22)
        '
        'C1Report1
        '
        Me.C1Report1.ReportDefinition = resources.GetString("C1Report1.ReportDefinition")
        Me.C1Report1.ReportName = "example"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 609)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 48)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(796, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 39)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(678, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 39)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Print"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ReportPreviewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 657)
        Me.Controls.Add(Me.C1PrintPreview1)
        Me.Controls.Add(Me.Panel1)
        Me.MinimizeBox = False
        Me.Name = "PrintPreview"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PrintPreview"
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1PrintPreview1.ResumeLayout(False)
        Me.C1PrintPreview1.PerformLayout()
        CType(Me.C1Report1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C1PrintPreview1 As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents C1Report1 As C1.C1Report.C1Report
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
End Namespace
