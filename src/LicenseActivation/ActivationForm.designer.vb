Imports Localization

Namespace LicenseActivation
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActivationForm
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
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActivationForm))
            Me.btnClose = New System.Windows.Forms.Button()
            Me.label_ValidLicenseAvailable = New System.Windows.Forms.Label()
            Me.LabelSerialNumber = New System.Windows.Forms.Label()
            Me.txtCode = New System.Windows.Forms.TextBox()
            Me.Label1 = New System.Windows.Forms.Label()
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.Button1 = New System.Windows.Forms.Button()
            Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
            Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
            Me.Button3 = New System.Windows.Forms.Button()
            Me.PictureBox1 = New System.Windows.Forms.PictureBox()
            Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.buynowPanel = New System.Windows.Forms.Panel()
            Me.Sololbl = New System.Windows.Forms.Label()
            Me.Panel1.SuspendLayout()
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.buynowPanel.SuspendLayout()
            Me.SuspendLayout()
            '
            'btnClose
            '
            Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnClose.BackColor = System.Drawing.SystemColors.ControlLight
            Me.btnClose.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.btnClose.ForeColor = System.Drawing.Color.DarkGreen
            Me.btnClose.Location = New System.Drawing.Point(279, 504)
            Me.btnClose.Name = ResourceStrings.GetString(156056)
            Me.btnClose.Size = New System.Drawing.Size(111, 29)
            Me.btnClose.TabIndex = 29
            Me.btnClose.Text = ResourceStrings.GetString(517706)
            Me.btnClose.UseVisualStyleBackColor = False
            '
            'label_ValidLicenseAvailable
            '
            Me.label_ValidLicenseAvailable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.label_ValidLicenseAvailable.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label_ValidLicenseAvailable.Location = New System.Drawing.Point(12, 301)
            Me.label_ValidLicenseAvailable.Name = ResourceStrings.GetString(517716)
            Me.label_ValidLicenseAvailable.Size = New System.Drawing.Size(378, 25)
            Me.label_ValidLicenseAvailable.TabIndex = 28
            Me.label_ValidLicenseAvailable.Text = ResourceStrings.GetString(517774)
            Me.label_ValidLicenseAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LabelSerialNumber
            '
            Me.LabelSerialNumber.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelSerialNumber.Location = New System.Drawing.Point(10, 326)
            Me.LabelSerialNumber.Name = ResourceStrings.GetString(517840)
            Me.LabelSerialNumber.Size = New System.Drawing.Size(380, 19)
            Me.LabelSerialNumber.TabIndex = 31
            Me.LabelSerialNumber.Text = ResourceStrings.GetString(604)
            Me.LabelSerialNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'txtCode
            '
            Me.txtCode.Location = New System.Drawing.Point(131, 6)
            Me.txtCode.Name = ResourceStrings.GetString(517878)
            Me.txtCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.txtCode.Size = New System.Drawing.Size(129, 20)
            Me.txtCode.TabIndex = 33
            '
            'Label1
            '
            Me.Label1.AutoSize = True
            Me.Label1.Location = New System.Drawing.Point(3, 9)
            Me.Label1.Name = ResourceStrings.GetString(604)
            Me.Label1.Size = New System.Drawing.Size(122, 13)
            Me.Label1.TabIndex = 34
            Me.Label1.Text = ResourceStrings.GetString(517896)
            '
            'Panel1
            '
            Me.Panel1.Controls.Add(Me.Button1)
            Me.Panel1.Controls.Add(Me.Label1)
            Me.Panel1.Controls.Add(Me.txtCode)
            Me.Panel1.Location = New System.Drawing.Point(51, 402)
            Me.Panel1.Name = ResourceStrings.GetString(2774)
            Me.Panel1.Size = New System.Drawing.Size(274, 61)
            Me.Panel1.TabIndex = 35
            '
            'Button1
            '
            Me.Button1.Location = New System.Drawing.Point(119, 32)
            Me.Button1.Name = ResourceStrings.GetString(1250)
            Me.Button1.Size = New System.Drawing.Size(75, 24)
            Me.Button1.TabIndex = 35
            Me.Button1.Text = ResourceStrings.GetString(332)
            Me.Button1.UseVisualStyleBackColor = True
            '
            'Timer1
            '
            Me.Timer1.Interval = 3000
            '
            'LinkLabel1
            '
            Me.LinkLabel1.AutoSize = True
            Me.LinkLabel1.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LinkLabel1.Location = New System.Drawing.Point(63, 465)
            Me.LinkLabel1.Name = ResourceStrings.GetString(284732)
            Me.LinkLabel1.Size = New System.Drawing.Size(159, 24)
            Me.LinkLabel1.TabIndex = 37
            Me.LinkLabel1.TabStop = True
            Me.LinkLabel1.Text = ResourceStrings.GetString(517948)
            '
            'Button3
            '
            Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.Button3.Location = New System.Drawing.Point(294, 471)
            Me.Button3.Name = ResourceStrings.GetString(15918)
            Me.Button3.Size = New System.Drawing.Size(85, 29)
            Me.Button3.TabIndex = 38
            Me.Button3.Text = ResourceStrings.GetString(376)
            Me.Button3.UseVisualStyleBackColor = True
            '
            'PictureBox1
            '
            Me.PictureBox1.Image = CType(resources.GetObject(ResourceStrings.GetString(280476)), System.Drawing.Image)
            Me.PictureBox1.Location = New System.Drawing.Point(3, 1)
            Me.PictureBox1.Name = ResourceStrings.GetString(392)
            Me.PictureBox1.Size = New System.Drawing.Size(133, 34)
            Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
            Me.PictureBox1.TabIndex = 39
            Me.PictureBox1.TabStop = False
            '
            'LinkLabel2
            '
            Me.LinkLabel2.AutoSize = True
            Me.LinkLabel2.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LinkLabel2.Location = New System.Drawing.Point(63, 498)
            Me.LinkLabel2.Name = ResourceStrings.GetString(314388)
            Me.LinkLabel2.Size = New System.Drawing.Size(190, 24)
            Me.LinkLabel2.TabIndex = 40
            Me.LinkLabel2.TabStop = True
            Me.LinkLabel2.Text = ResourceStrings.GetString(517988)
            '
            'Label2
            '
            Me.Label2.AutoSize = True
            Me.Label2.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label2.Location = New System.Drawing.Point(142, 13)
            Me.Label2.Name = ResourceStrings.GetString(650)
            Me.Label2.Size = New System.Drawing.Size(159, 16)
            Me.Label2.TabIndex = 41
            Me.Label2.Text = ResourceStrings.GetString(518036)
            Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'buynowPanel
            '
            Me.buynowPanel.Controls.Add(Me.PictureBox1)
            Me.buynowPanel.Controls.Add(Me.Label2)
            Me.buynowPanel.Location = New System.Drawing.Point(41, 367)
            Me.buynowPanel.Name = ResourceStrings.GetString(518084)
            Me.buynowPanel.Size = New System.Drawing.Size(314, 35)
            Me.buynowPanel.TabIndex = 42
            '
            'Sololbl
            '
            Me.Sololbl.Font = New System.Drawing.Font(ResourceStrings.GetString(190), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Sololbl.Location = New System.Drawing.Point(12, 345)
            Me.Sololbl.Name = ResourceStrings.GetString(518110)
            Me.Sololbl.Size = New System.Drawing.Size(380, 19)
            Me.Sololbl.TabIndex = 43
            Me.Sololbl.Text = ResourceStrings.GetString(518128)
            Me.Sololbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.Sololbl.Visible = False
            '
            'ActivationForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            Me.BackColor = System.Drawing.Color.White
            Me.BackgroundImage = CType(resources.GetObject(ResourceStrings.GetString(518156)), System.Drawing.Image)
            Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.ClientSize = New System.Drawing.Size(400, 540)
            Me.ControlBox = False
            Me.Controls.Add(Me.Sololbl)
            Me.Controls.Add(Me.buynowPanel)
            Me.Controls.Add(Me.LinkLabel2)
            Me.Controls.Add(Me.Button3)
            Me.Controls.Add(Me.LinkLabel1)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.LabelSerialNumber)
            Me.Controls.Add(Me.btnClose)
            Me.Controls.Add(Me.label_ValidLicenseAvailable)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = ResourceStrings.GetString(518202)
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.buynowPanel.ResumeLayout(False)
            Me.buynowPanel.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Private WithEvents label_ValidLicenseAvailable As System.Windows.Forms.Label
    Friend WithEvents LabelSerialNumber As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buynowPanel As System.Windows.Forms.Panel
    Friend WithEvents Sololbl As System.Windows.Forms.Label
End Class
End Namespace
