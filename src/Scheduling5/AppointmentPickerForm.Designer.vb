Namespace Scheduling5
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentPickerForm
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
        Me.Calendar = New ComponentGo.Calendars.DailyCalendar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.NameComboBox = New System.Windows.Forms.ComboBox
        Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet
        Me.C1DateEdit1 = New C1.Win.C1Input.C1DateEdit
        Me.PreviousDayButton = New System.Windows.Forms.Button
        Me.btnRight = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Dim Label9 As New System.Windows.Forms.Label
        Dim Label4 As New System.Windows.Forms.Label
        Dim NameLabel As New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(472, 16)
        Label9.Name = Localization.ResourceStrings.aced(650)
        Label9.Size = New System.Drawing.Size(122, 13)
        Label9.TabIndex = 71
        Label9.Text = Localization.ResourceStrings.aced(329148)
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.Location = New System.Drawing.Point(5, 13)
        Label4.Name = Localization.ResourceStrings.aced(604)
        Label4.Size = New System.Drawing.Size(142, 17)
        Label4.TabIndex = 69
        Label4.Text = Localization.ResourceStrings.aced(329192)
        '
        'NameLabel
        '
        NameLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NameLabel.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NameLabel.Location = New System.Drawing.Point(79, 48)
        NameLabel.Name = Localization.ResourceStrings.aced(402760)
        NameLabel.Size = New System.Drawing.Size(155, 19)
        NameLabel.TabIndex = 76
        NameLabel.Text = Localization.ResourceStrings.aced(104232)
        NameLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Calendar
        '
        Me.Calendar.AllowDrop = False
        Me.Calendar.AvailableResolutions = CType(2048, ComponentGo.Calendars.HoursResolutions)
        Me.Calendar.BehaviorsOptions = CType(378, ComponentGo.Calendars.BehaviorOptions)
        Me.Calendar.CalendarVersion = 1
        Me.Calendar.DateLabelFormat = Localization.ResourceStrings.aced(347192)
        Me.Calendar.DaysLabelColor = System.Drawing.Color.LightSkyBlue
        Me.Calendar.DaysLabelColorSecond = System.Drawing.Color.Cyan
        Me.Calendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Calendar.FirstDate = New Date(2012, 1, 31, 0, 0, 0, 0)
        Me.Calendar.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendar.FreeDay = CType(0, ComponentGo.Calendars.FreeDays)
        Me.Calendar.FreeHourColor = System.Drawing.Color.DarkGray
        Me.Calendar.HoursLabelColor = System.Drawing.Color.LightSkyBlue
        Me.Calendar.HoursLabelColorSecond = System.Drawing.Color.DodgerBlue
        Me.Calendar.HoursResolution = CType(2048, ComponentGo.Calendars.HoursResolutions)
        Me.Calendar.LineColor = System.Drawing.Color.Black
        Me.Calendar.Location = New System.Drawing.Point(0, 77)
        Me.Calendar.MaxDate = New Date(2050, 1, 1, 0, 0, 0, 0)
        Me.Calendar.MinDate = New Date(2009, 1, 1, 0, 0, 0, 0)
        Me.Calendar.Name = Localization.ResourceStrings.aced(329658)
        Me.Calendar.ResourcesLabelColor = System.Drawing.Color.Cyan
        Me.Calendar.ResourcesLabelColorSecond = System.Drawing.Color.DarkCyan
        Me.Calendar.ShowFullDay = True
        Me.Calendar.Size = New System.Drawing.Size(690, 421)
        Me.Calendar.TabIndex = 15
        Me.Calendar.VisibleColumns = 7
        Me.Calendar.WorkHourBegin = System.TimeSpan.Parse(Localization.ResourceStrings.aced(329668))
        Me.Calendar.WorkHourColor = System.Drawing.Color.AntiqueWhite
        Me.Calendar.WorkHourColorSecond = System.Drawing.Color.AntiqueWhite
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.NameComboBox)
        Me.Panel1.Controls.Add(NameLabel)
        Me.Panel1.Controls.Add(Me.C1DateEdit1)
        Me.Panel1.Controls.Add(Me.PreviousDayButton)
        Me.Panel1.Controls.Add(Me.btnRight)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Label9)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = Localization.ResourceStrings.aced(2774)
        Me.Panel1.Size = New System.Drawing.Size(690, 77)
        Me.Panel1.TabIndex = 16
        '
        'NameComboBox
        '
        Me.NameComboBox.DataSource = Me.SolvaRex
        Me.NameComboBox.DisplayMember = Localization.ResourceStrings.aced(196916)
        Me.NameComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameComboBox.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameComboBox.FormattingEnabled = True
        Me.NameComboBox.Location = New System.Drawing.Point(228, 43)
        Me.NameComboBox.Name = Localization.ResourceStrings.aced(21426)
        Me.NameComboBox.Size = New System.Drawing.Size(260, 24)
        Me.NameComboBox.TabIndex = 77
        Me.NameComboBox.ValueMember = Localization.ResourceStrings.aced(402780)
        '
        'SolvaRex
        '
        Me.SolvaRex.DataSetName = Localization.ResourceStrings.aced(756)
        Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'C1DateEdit1
        '
        Me.C1DateEdit1.Calendar.CalendarDimensions = New System.Drawing.Size(3, 1)
        Me.C1DateEdit1.Calendar.CurrentMonthDisplayOffset = 2
        Me.C1DateEdit1.Calendar.DayNameLength = 1
        Me.C1DateEdit1.Calendar.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1DateEdit1.Calendar.ShowClearButton = False
        Me.C1DateEdit1.Calendar.ShowTodayButton = False
        Me.C1DateEdit1.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1DateEdit1.FormatType = CType(16, C1.Win.C1Input.FormatTypeEnum)
        Me.C1DateEdit1.Location = New System.Drawing.Point(164, 12)
        Me.C1DateEdit1.Name = Localization.ResourceStrings.aced(22184)
        Me.C1DateEdit1.Size = New System.Drawing.Size(185, 20)
        Me.C1DateEdit1.TabIndex = 75
        Me.C1DateEdit1.Tag = Nothing
        Me.C1DateEdit1.Value = New Date(2012, 1, 31, 0, 0, 0, 0)
        Me.C1DateEdit1.VisibleButtons = CType(2, C1.Win.C1Input.DropDownControlButtonFlags)
        Me.C1DateEdit1.VisualStyle = CType(1, C1.Win.C1Input.VisualStyle)
        '
        'PreviousDayButton
        '
        Me.PreviousDayButton.AutoSize = True
        Me.PreviousDayButton.Image = Global.App.Resources.AppResources.GoRtlHS
        Me.PreviousDayButton.Location = New System.Drawing.Point(139, 10)
        Me.PreviousDayButton.Name = Localization.ResourceStrings.aced(329318)
        Me.PreviousDayButton.Size = New System.Drawing.Size(26, 22)
        Me.PreviousDayButton.TabIndex = 74
        Me.PreviousDayButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PreviousDayButton.UseVisualStyleBackColor = True
        '
        'btnRight
        '
        Me.btnRight.AutoSize = True
        Me.btnRight.Image = Global.App.Resources.AppResources.GoLtrHS
        Me.btnRight.Location = New System.Drawing.Point(347, 10)
        Me.btnRight.Name = Localization.ResourceStrings.aced(329336)
        Me.btnRight.Size = New System.Drawing.Size(26, 22)
        Me.btnRight.TabIndex = 73
        Me.btnRight.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRight.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(379, 11)
        Me.Button4.Name = Localization.ResourceStrings.aced(15524)
        Me.Button4.Size = New System.Drawing.Size(67, 23)
        Me.Button4.TabIndex = 72
        Me.Button4.Text = Localization.ResourceStrings.aced(329528)
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {Localization.ResourceStrings.aced(12050), Localization.ResourceStrings.aced(20990), Localization.ResourceStrings.aced(20996), Localization.ResourceStrings.aced(21002), Localization.ResourceStrings.aced(11878), Localization.ResourceStrings.aced(21008), Localization.ResourceStrings.aced(21014), Localization.ResourceStrings.aced(21020), Localization.ResourceStrings.aced(21026), Localization.ResourceStrings.aced(11884), Localization.ResourceStrings.aced(21032), Localization.ResourceStrings.aced(21040), Localization.ResourceStrings.aced(167296), Localization.ResourceStrings.aced(167304), Localization.ResourceStrings.aced(11892), Localization.ResourceStrings.aced(167312), Localization.ResourceStrings.aced(167320), Localization.ResourceStrings.aced(167328), Localization.ResourceStrings.aced(167336), Localization.ResourceStrings.aced(11900), Localization.ResourceStrings.aced(167344), Localization.ResourceStrings.aced(167352), Localization.ResourceStrings.aced(167360), Localization.ResourceStrings.aced(167368), Localization.ResourceStrings.aced(11908), Localization.ResourceStrings.aced(167376), Localization.ResourceStrings.aced(167384), Localization.ResourceStrings.aced(167392), Localization.ResourceStrings.aced(167400), Localization.ResourceStrings.aced(20774)})
        Me.ComboBox1.Location = New System.Drawing.Point(600, 13)
        Me.ComboBox1.Name = Localization.ResourceStrings.aced(20122)
        Me.ComboBox1.Size = New System.Drawing.Size(40, 21)
        Me.ComboBox1.TabIndex = 70
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 498)
        Me.Panel2.Name = Localization.ResourceStrings.aced(2700)
        Me.Panel2.Size = New System.Drawing.Size(690, 75)
        Me.Panel2.TabIndex = 49
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnClose.Location = New System.Drawing.Point(599, 11)
        Me.btnClose.Name = Localization.ResourceStrings.aced(156056)
        Me.btnClose.Size = New System.Drawing.Size(79, 39)
        Me.btnClose.TabIndex = 59
        Me.btnClose.Text = Localization.ResourceStrings.aced(31568)
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.Label8.Location = New System.Drawing.Point(472, 53)
        Me.Label8.Name = Localization.ResourceStrings.aced(5656)
        Me.Label8.Size = New System.Drawing.Size(220, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = Localization.ResourceStrings.aced(402818)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(215, 53)
        Me.Label7.Name = Localization.ResourceStrings.aced(14810)
        Me.Label7.Size = New System.Drawing.Size(251, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = Localization.ResourceStrings.aced(402898)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(-3, 53)
        Me.Label6.Name = Localization.ResourceStrings.aced(6272)
        Me.Label6.Size = New System.Drawing.Size(217, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = Localization.ResourceStrings.aced(402988)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(Localization.ResourceStrings.aced(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(180, 21)
        Me.Label5.Name = Localization.ResourceStrings.aced(1296)
        Me.Label5.Size = New System.Drawing.Size(341, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = Localization.ResourceStrings.aced(403064)
        '
        'AppointmentPickerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 573)
        Me.Controls.Add(Me.Calendar)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = Localization.ResourceStrings.aced(403148)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Localization.ResourceStrings.aced(290712)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Calendar As ComponentGo.Calendars.DailyCalendar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents C1DateEdit1 As C1.Win.C1Input.C1DateEdit
    Friend WithEvents PreviousDayButton As System.Windows.Forms.Button
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NameComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
