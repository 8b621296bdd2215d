Namespace App.Reminders
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReminderForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReminderForm))
        Me.C1Report1 = New C1.C1Report.C1Report()
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.rbBdayAfter = New System.Windows.Forms.RadioButton()
        Me.rbBdayBefore = New System.Windows.Forms.RadioButton()
        Me.rbRemind = New System.Windows.Forms.RadioButton()
        Me.rbConfirm = New System.Windows.Forms.RadioButton()
        Me.rbLongTime = New System.Windows.Forms.RadioButton()
        Me.rbWelcome = New System.Windows.Forms.RadioButton()
        Me.rbThanks = New System.Windows.Forms.RadioButton()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.EmailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.rbet = New System.Windows.Forms.RadioButton()
        Me.rbe = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbt = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.rbBookSoon = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.C1PrintPreview1 = New C1.Win.C1Preview.C1PrintPreviewControl()
        CType(Me.C1Report1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1PrintPreview1.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1Report1
        '
        Me.C1Report1.ReportDefinition = resources.GetString("C1Report1.ReportDefinition")
        Me.C1Report1.ReportName = "Reminders"
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = "SolvaRex"
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(656, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 24)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Preview Report"
        '
        'StartDate
        '
        Me.StartDate.Location = New System.Drawing.Point(133, 21)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(192, 20)
        Me.StartDate.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(133, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Start Date"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(333, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "End Date"
        '
        'EndDate
        '
        Me.EndDate.Location = New System.Drawing.Point(333, 21)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(192, 20)
        Me.EndDate.TabIndex = 9
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1.Location = New System.Drawing.Point(19, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 18)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "One Day Only"
        '
        'rbBdayAfter
        '
        Me.rbBdayAfter.AutoSize = True
        Me.rbBdayAfter.Location = New System.Drawing.Point(136, 106)
        Me.rbBdayAfter.Name = "rbBdayAfter"
        Me.rbBdayAfter.Size = New System.Drawing.Size(139, 17)
        Me.rbBdayAfter.TabIndex = 1
        Me.rbBdayAfter.Text = "Birthday Coupon After"
        Me.rbBdayAfter.UseVisualStyleBackColor = True
        Me.rbBdayAfter.Visible = False
        '
        'rbBdayBefore
        '
        Me.rbBdayBefore.AutoSize = True
        Me.rbBdayBefore.Location = New System.Drawing.Point(151, 60)
        Me.rbBdayBefore.Name = "rbBdayBefore"
        Me.rbBdayBefore.Size = New System.Drawing.Size(148, 17)
        Me.rbBdayBefore.TabIndex = 0
        Me.rbBdayBefore.Text = "Birthday Greeting Before"
        Me.rbBdayBefore.UseVisualStyleBackColor = True
        '
        'rbRemind
        '
        Me.rbRemind.AutoSize = True
        Me.rbRemind.Location = New System.Drawing.Point(16, 83)
        Me.rbRemind.Name = "rbRemind"
        Me.rbRemind.Size = New System.Drawing.Size(121, 17)
        Me.rbRemind.TabIndex = 3
        Me.rbRemind.Text = "Appointment Reminder"
        Me.rbRemind.UseVisualStyleBackColor = True
        '
        'rbConfirm
        '
        Me.rbConfirm.AutoSize = True
        Me.rbConfirm.Location = New System.Drawing.Point(16, 60)
        Me.rbConfirm.Name = "rbConfirm"
        Me.rbConfirm.Size = New System.Drawing.Size(134, 17)
        Me.rbConfirm.TabIndex = 2
        Me.rbConfirm.Text = "Appointment Confirmation"
        Me.rbConfirm.UseVisualStyleBackColor = True
        '
        'rbLongTime
        '
        Me.rbLongTime.AutoSize = True
        Me.rbLongTime.Location = New System.Drawing.Point(495, 60)
        Me.rbLongTime.Name = "rbLongTime"
        Me.rbLongTime.Size = New System.Drawing.Size(163, 17)
        Me.rbLongTime.TabIndex = 3
        Me.rbLongTime.Text = "Long Time No See"
        Me.rbLongTime.UseVisualStyleBackColor = True
        '
        'rbWelcome
        '
        Me.rbWelcome.AutoSize = True
        Me.rbWelcome.Location = New System.Drawing.Point(302, 60)
        Me.rbWelcome.Name = "rbWelcome"
        Me.rbWelcome.Size = New System.Drawing.Size(180, 17)
        Me.rbWelcome.TabIndex = 2
        Me.rbWelcome.Text = "Welcome New Clients"
        Me.rbWelcome.UseVisualStyleBackColor = True
        '
        'rbThanks
        '
        Me.rbThanks.AutoSize = True
        Me.rbThanks.Location = New System.Drawing.Point(151, 83)
        Me.rbThanks.Name = "rbThanks"
        Me.rbThanks.Size = New System.Drawing.Size(132, 17)
        Me.rbThanks.TabIndex = 4
        Me.rbThanks.Text = "Thanks For Visiting"
        Me.rbThanks.UseVisualStyleBackColor = True
        '
        'rbAll
        '
        Me.rbAll.AutoSize = True
        Me.rbAll.Checked = True
        Me.rbAll.Location = New System.Drawing.Point(495, 83)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(95, 17)
        Me.rbAll.TabIndex = 21
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "All Messages"
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'EmailBindingSource
        '
        Me.EmailBindingSource.DataMember = "Email"
        Me.EmailBindingSource.DataSource = Me.SolvaRex
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = My.Settings.uniquegiftConnectionString
        '
        'rbet
        '
        Me.rbet.AutoSize = True
        Me.rbet.Checked = True
        Me.rbet.Location = New System.Drawing.Point(5, 3)
        Me.rbet.Name = "rbet"
        Me.rbet.Size = New System.Drawing.Size(95, 17)
        Me.rbet.TabIndex = 0
        Me.rbet.TabStop = True
        Me.rbet.Text = "Email and Text"
        Me.rbet.UseVisualStyleBackColor = True
        '
        'rbe
        '
        Me.rbe.AutoSize = True
        Me.rbe.Location = New System.Drawing.Point(4, 20)
        Me.rbe.Name = "rbe"
        Me.rbe.Size = New System.Drawing.Size(50, 17)
        Me.rbe.TabIndex = 1
        Me.rbe.Text = "Email"
        Me.rbe.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbt)
        Me.Panel1.Controls.Add(Me.rbe)
        Me.Panel1.Controls.Add(Me.rbet)
        Me.Panel1.Location = New System.Drawing.Point(679, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(179, 65)
        Me.Panel1.TabIndex = 23
        '
        'rbt
        '
        Me.rbt.AutoSize = True
        Me.rbt.Location = New System.Drawing.Point(5, 37)
        Me.rbt.Name = "rbt"
        Me.rbt.Size = New System.Drawing.Size(46, 17)
        Me.rbt.TabIndex = 2
        Me.rbt.Text = "Text"
        Me.rbt.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(539, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 24)
        Me.Button3.TabIndex = 31
        Me.Button3.Text = "Export Report"
        '
        'rbBookSoon
        '
        Me.rbBookSoon.AutoSize = True
        Me.rbBookSoon.Location = New System.Drawing.Point(302, 83)
        Me.rbBookSoon.Name = "rbBookSoon"
        Me.rbBookSoon.Size = New System.Drawing.Size(139, 17)
        Me.rbBookSoon.TabIndex = 32
        Me.rbBookSoon.Text = "Book Soon Reminder"
        Me.rbBookSoon.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.C1PrintPreview1)
        Me.Panel2.Location = New System.Drawing.Point(4, 129)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(775, 464)
        Me.Panel2.TabIndex = 33
        '
        'C1PrintPreview1
        '
        Me.C1PrintPreview1.AvailablePreviewActions = CType(1937243932, C1.Win.C1Preview.C1PreviewActionFlags)
        Me.C1PrintPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.Name = "C1PrintPreview1"
        Me.C1PrintPreview1.NavigationPanelVisible = False
        '
        'C1PrintPreview1.OutlineView
        '
        Me.C1PrintPreview1.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewOutlineView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewOutlineView.Name = "OutlineView"
        Me.C1PrintPreview1.PreviewOutlineView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewOutlineView.TabIndex = 0
        '
        'C1PrintPreview1.PreviewPane
        '
        Me.C1PrintPreview1.PreviewPane.IntegrateExternalTools = True
        Me.C1PrintPreview1.PreviewPane.TabIndex = 0
        Me.C1PrintPreview1.PreviewPane.ZoomMode = C1.Win.C1Preview.ZoomModeEnum.Custom
        '
        'C1PrintPreview1.PreviewTextSearchPanel
        '
        Me.C1PrintPreview1.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.C1PrintPreview1.PreviewTextSearchPanel.Location = New System.Drawing.Point(530, 0)
        Me.C1PrintPreview1.PreviewTextSearchPanel.MinimumSize = New System.Drawing.Size(200, 240)
        Me.C1PrintPreview1.PreviewTextSearchPanel.Name = "PreviewTextSearchPanel"
        Me.C1PrintPreview1.PreviewTextSearchPanel.Size = New System.Drawing.Size(200, 453)
        Me.C1PrintPreview1.PreviewTextSearchPanel.TabIndex = 0
        Me.C1PrintPreview1.PreviewTextSearchPanel.Visible = False
        '
        'C1PrintPreview1.ThumbnailView
        '
        Me.C1PrintPreview1.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreview1.PreviewThumbnailView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreview1.PreviewThumbnailView.Name = "ThumbnailView"
        Me.C1PrintPreview1.PreviewThumbnailView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreview1.PreviewThumbnailView.TabIndex = 0
        Me.C1PrintPreview1.PreviewThumbnailView.UseImageAsThumbnail = False
        Me.C1PrintPreview1.Size = New System.Drawing.Size(775, 464)
        Me.C1PrintPreview1.TabIndex = 25
        Me.C1PrintPreview1.Text = "C1PrintPreviewControl1"
        '
        '
        '
        Me.C1PrintPreview1.ToolBars.File.Open.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Open.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Open.Name = "btnFileOpen"
        Me.C1PrintPreview1.ToolBars.File.Open.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreview1.ToolBars.File.Open.Tag = "C1PreviewActionEnum.FileOpen"
        Me.C1PrintPreview1.ToolBars.File.Open.ToolTipText = "Open File"
        Me.C1PrintPreview1.ToolBars.File.Open.Visible = False
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Name = "btnPageSetup"
        Me.C1PrintPreview1.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Print.Name = "btnPrint"
        Me.C1PrintPreview1.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Reflow.Name = "btnReflow"
        Me.C1PrintPreview1.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Save.Image = CType(resources.GetObject("C1PrintPreview1.ToolBars.File.Save.Image"), System.Drawing.Image)
        Me.C1PrintPreview1.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreview1.ToolBars.File.Save.Name = "btnFileSave"
        Me.C1PrintPreview1.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.File.Save.Tag = "C1PreviewActionEnum.FileSave"
        Me.C1PrintPreview1.ToolBars.File.Save.ToolTipText = "Save File"
        Me.C1PrintPreview1.ToolBars.File.Save.Visible = False
        Me.C1PrintPreview1.ToolBars.File.ToolTipPageSetup = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipPrint = ""
        Me.C1PrintPreview1.ToolBars.File.ToolTipReflow = ""
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Name = "btnGoFirst"
        Me.C1PrintPreview1.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Name = "btnGoLast"
        Me.C1PrintPreview1.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Name = "btnGoNext"
        Me.C1PrintPreview1.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Name = "btnGoPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Name = "btnHistoryNext"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Name = "btnHistoryPrev"
        Me.C1PrintPreview1.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Name = "lblOfPages"
        Me.C1PrintPreview1.ToolBars.Navigation.LblOfPages.Size = New System.Drawing.Size(0, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Name = "lblPage"
        Me.C1PrintPreview1.ToolBars.Navigation.LblPage.Size = New System.Drawing.Size(0, 22)
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToFirstPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToLastPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToNextPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipGoToPrevPage = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryNext = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipHistoryPrev = ""
        Me.C1PrintPreview1.ToolBars.Navigation.ToolTipPageNo = Nothing
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Name = "btnPageContinuous"
        Me.C1PrintPreview1.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.Facing.Name = "btnPageFacing"
        Me.C1PrintPreview1.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Name = "btnPageFacingContinuous"
        Me.C1PrintPreview1.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.Single.Name = "btnPageSingle"
        Me.C1PrintPreview1.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacing = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewFacingContinuous = ""
        Me.C1PrintPreview1.ToolBars.Page.ToolTipViewSinglePage = ""
        Me.C1PrintPreview1.ToolBars.Text.Find.Name = "btnFind"
        Me.C1PrintPreview1.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Text.Hand.Name = "btnHandTool"
        Me.C1PrintPreview1.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Text.SelectText.Name = "btnSelectTextTool"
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
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Name = "btnZoomIn"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Name = "itemZoomInTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool.Size = New System.Drawing.Size(67, 22)
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Name = "btnZoomOut"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Name = "itemZoomOutTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool.Size = New System.Drawing.Size(67, 22)
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreview1.ToolBars.Zoom.ZoomInTool, Me.C1PrintPreview1.ToolBars.Zoom.ZoomOutTool})
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Name = "btnZoomTool"
        Me.C1PrintPreview1.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(16, 22)
        '
        'ReminderForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(784, 601)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.rbBookSoon)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rbAll)
        Me.Controls.Add(Me.rbThanks)
        Me.Controls.Add(Me.rbBdayAfter)
        Me.Controls.Add(Me.rbLongTime)
        Me.Controls.Add(Me.rbRemind)
        Me.Controls.Add(Me.rbWelcome)
        Me.Controls.Add(Me.rbBdayBefore)
        Me.Controls.Add(Me.rbConfirm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.EndDate)
        Me.Controls.Add(Me.StartDate)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "ReminderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client Reminders and Confirmations"
        CType(Me.C1Report1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.C1PrintPreview1.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1PrintPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1PrintPreview1.ResumeLayout(False)
        Me.C1PrintPreview1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents C1Report1 As C1.C1Report.C1Report
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbBdayAfter As System.Windows.Forms.RadioButton
    Friend WithEvents rbBdayBefore As System.Windows.Forms.RadioButton
    Friend WithEvents rbRemind As System.Windows.Forms.RadioButton
    Friend WithEvents rbConfirm As System.Windows.Forms.RadioButton
    Friend WithEvents rbLongTime As System.Windows.Forms.RadioButton
    Friend WithEvents rbWelcome As System.Windows.Forms.RadioButton
    Friend WithEvents rbThanks As System.Windows.Forms.RadioButton
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents EmailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents rbet As System.Windows.Forms.RadioButton
    Friend WithEvents rbe As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbt As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents rbBookSoon As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents C1PrintPreview1 As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
End Namespace
