Namespace OptionsForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal e As Boolean)
        Try
            If e AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(e)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button12 = New System.Windows.Forms.Button
        Me.btnPurge = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.lblTwillo = New System.Windows.Forms.Label
        Me.lblTwillo2 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button17 = New System.Windows.Forms.Button
        Me.btnClientMDBImport = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.chkboxFlag22 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag21 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag20 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag19 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag18 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag17 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag16 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag15 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag14 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag11 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag13 = New System.Windows.Forms.CheckBox
        Me.Button16 = New System.Windows.Forms.Button
        Me.chkboxFlag12 = New System.Windows.Forms.CheckBox
        Me.chkboxFlag23 = New System.Windows.Forms.CheckBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(722, 642)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(8, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(258, 36)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Rewrite Tax ID #"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(8, 125)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(258, 36)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Rewrite Client Cust ID #"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(289, 283)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(309, 36)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Check for Dups"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(38, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Calendar"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Calendar"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(59, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Client Records (IDs)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(59, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Transactions"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(59, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Security Rights"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(295, 259)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(414, 21)
        Me.lblStatus.TabIndex = 10
        Me.lblStatus.Text = ".  "
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(298, 30)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(503, 226)
        Me.TextBox1.TabIndex = 11
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(289, 447)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(309, 36)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "Write Text File"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(289, 490)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(309, 36)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "Write Text File (Client Integration)"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(604, 283)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(217, 36)
        Me.Button6.TabIndex = 14
        Me.Button6.Text = "Delete Unused UIDs"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(604, 323)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(217, 36)
        Me.Button7.TabIndex = 15
        Me.Button7.Text = "Delete Old Reports"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(289, 532)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(309, 36)
        Me.Button8.TabIndex = 16
        Me.Button8.Text = "Affinity (Import Old Process File)"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(604, 365)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(217, 36)
        Me.Button9.TabIndex = 17
        Me.Button9.Text = "Rewrite Client ClientID"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(8, 243)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(258, 36)
        Me.Button10.TabIndex = 18
        Me.Button10.Text = "TextStuff"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(8, 410)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(258, 36)
        Me.Button11.TabIndex = 19
        Me.Button11.Text = "Export Employee List"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(38, 279)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 20)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Calendar"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 449)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 20)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Calendar"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(59, 469)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 20)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Notes"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(59, 346)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 20)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Security Rights"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(59, 326)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Transactions"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(59, 306)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 20)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Receipt Lists"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(59, 366)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 20)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Unused UID"
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(289, 405)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(309, 36)
        Me.Button12.TabIndex = 27
        Me.Button12.Text = "Rewrite Employee Pays"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'btnPurge
        '
        Me.btnPurge.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurge.ForeColor = System.Drawing.Color.Red
        Me.btnPurge.Location = New System.Drawing.Point(8, 513)
        Me.btnPurge.Name = "btnPurge"
        Me.btnPurge.Size = New System.Drawing.Size(258, 31)
        Me.btnPurge.TabIndex = 28
        Me.btnPurge.Text = "Purge All Records"
        Me.btnPurge.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(289, 323)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(309, 36)
        Me.Button13.TabIndex = 29
        Me.Button13.Text = "Re-Order Schedules"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(289, 363)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(309, 36)
        Me.Button14.TabIndex = 30
        Me.Button14.Text = "Mark Receipts Null"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(604, 407)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(217, 36)
        Me.Button15.TabIndex = 31
        Me.Button15.Text = "Merchant Choice Update"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'lblTwillo
        '
        Me.lblTwillo.AutoSize = True
        Me.lblTwillo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTwillo.Location = New System.Drawing.Point(295, 3)
        Me.lblTwillo.Name = "lblTwillo"
        Me.lblTwillo.Size = New System.Drawing.Size(118, 16)
        Me.lblTwillo.TabIndex = 32
        Me.lblTwillo.Text = "Twillo Number:"
        '
        'lblTwillo2
        '
        Me.lblTwillo2.AutoSize = True
        Me.lblTwillo2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTwillo2.Location = New System.Drawing.Point(521, 3)
        Me.lblTwillo2.Name = "lblTwillo2"
        Me.lblTwillo2.Size = New System.Drawing.Size(134, 16)
        Me.lblTwillo2.TabIndex = 33
        Me.lblTwillo2.Text = "Secondary Twillo:"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(859, 623)
        Me.TabControl1.TabIndex = 34
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button18)
        Me.TabPage1.Controls.Add(Me.Button17)
        Me.TabPage1.Controls.Add(Me.btnClientMDBImport)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.lblTwillo2)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.lblTwillo)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Button15)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Button14)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Button13)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.btnPurge)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Button12)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.lblStatus)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Button8)
        Me.TabPage1.Controls.Add(Me.Button11)
        Me.TabPage1.Controls.Add(Me.Button9)
        Me.TabPage1.Controls.Add(Me.Button10)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(851, 594)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Diagnostics"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(604, 490)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(217, 36)
        Me.Button17.TabIndex = 35
        Me.Button17.Text = "Trial Time Extension"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'btnClientMDBImport
        '
        Me.btnClientMDBImport.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClientMDBImport.Location = New System.Drawing.Point(8, 550)
        Me.btnClientMDBImport.Name = "btnClientMDBImport"
        Me.btnClientMDBImport.Size = New System.Drawing.Size(258, 31)
        Me.btnClientMDBImport.TabIndex = 34
        Me.btnClientMDBImport.Text = "Client MDB Import"
        Me.btnClientMDBImport.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chkboxFlag23)
        Me.TabPage2.Controls.Add(Me.chkboxFlag22)
        Me.TabPage2.Controls.Add(Me.chkboxFlag21)
        Me.TabPage2.Controls.Add(Me.chkboxFlag20)
        Me.TabPage2.Controls.Add(Me.chkboxFlag19)
        Me.TabPage2.Controls.Add(Me.chkboxFlag18)
        Me.TabPage2.Controls.Add(Me.chkboxFlag17)
        Me.TabPage2.Controls.Add(Me.chkboxFlag16)
        Me.TabPage2.Controls.Add(Me.chkboxFlag15)
        Me.TabPage2.Controls.Add(Me.chkboxFlag14)
        Me.TabPage2.Controls.Add(Me.chkboxFlag11)
        Me.TabPage2.Controls.Add(Me.chkboxFlag13)
        Me.TabPage2.Controls.Add(Me.Button16)
        Me.TabPage2.Controls.Add(Me.chkboxFlag12)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(851, 594)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Security 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chkboxFlag22
        '
        Me.chkboxFlag22.AutoSize = True
        Me.chkboxFlag22.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag22.Location = New System.Drawing.Point(160, 362)
        Me.chkboxFlag22.Name = "chkboxFlag22"
        Me.chkboxFlag22.Size = New System.Drawing.Size(219, 24)
        Me.chkboxFlag22.TabIndex = 11
        Me.chkboxFlag22.Text = "Allow Outdate of Servpak"
        Me.chkboxFlag22.UseVisualStyleBackColor = True
        '
        'chkboxFlag21
        '
        Me.chkboxFlag21.AutoSize = True
        Me.chkboxFlag21.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag21.Location = New System.Drawing.Point(160, 332)
        Me.chkboxFlag21.Name = "chkboxFlag21"
        Me.chkboxFlag21.Size = New System.Drawing.Size(316, 24)
        Me.chkboxFlag21.TabIndex = 10
        Me.chkboxFlag21.Text = "Prevent Clinical Pay Unless Allowed"
        Me.chkboxFlag21.UseVisualStyleBackColor = True
        '
        'chkboxFlag20
        '
        Me.chkboxFlag20.AutoSize = True
        Me.chkboxFlag20.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag20.Location = New System.Drawing.Point(160, 302)
        Me.chkboxFlag20.Name = "chkboxFlag20"
        Me.chkboxFlag20.Size = New System.Drawing.Size(238, 24)
        Me.chkboxFlag20.TabIndex = 9
        Me.chkboxFlag20.Text = "Allow Prod Sale Discount"
        Me.chkboxFlag20.UseVisualStyleBackColor = True
        '
        'chkboxFlag19
        '
        Me.chkboxFlag19.AutoSize = True
        Me.chkboxFlag19.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag19.Location = New System.Drawing.Point(160, 272)
        Me.chkboxFlag19.Name = "chkboxFlag19"
        Me.chkboxFlag19.Size = New System.Drawing.Size(418, 24)
        Me.chkboxFlag19.TabIndex = 8
        Me.chkboxFlag19.Text = "Require Timesheet Clock-in-Clock-Out?"
        Me.chkboxFlag19.UseVisualStyleBackColor = True
        '
        'chkboxFlag18
        '
        Me.chkboxFlag18.AutoSize = True
        Me.chkboxFlag18.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag18.Location = New System.Drawing.Point(160, 152)
        Me.chkboxFlag18.Name = "chkboxFlag18"
        Me.chkboxFlag18.Size = New System.Drawing.Size(272, 24)
        Me.chkboxFlag18.TabIndex = 7
        Me.chkboxFlag18.Text = "Allow Edit of Commissions"
        Me.chkboxFlag18.UseVisualStyleBackColor = True
        '
        'chkboxFlag17
        '
        Me.chkboxFlag17.AutoSize = True
        Me.chkboxFlag17.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag17.Location = New System.Drawing.Point(160, 242)
        Me.chkboxFlag17.Name = "chkboxFlag17"
        Me.chkboxFlag17.Size = New System.Drawing.Size(215, 24)
        Me.chkboxFlag17.TabIndex = 6
        Me.chkboxFlag17.Text = "Vtance Card Swipe"
        Me.chkboxFlag17.UseVisualStyleBackColor = True
        '
        'chkboxFlag16
        '
        Me.chkboxFlag16.AutoSize = True
        Me.chkboxFlag16.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag16.Location = New System.Drawing.Point(160, 212)
        Me.chkboxFlag16.Name = "chkboxFlag16"
        Me.chkboxFlag16.Size = New System.Drawing.Size(316, 24)
        Me.chkboxFlag16.TabIndex = 5
        Me.chkboxFlag16.Text = "Partial Payment Cancel Rights"
        Me.chkboxFlag16.UseVisualStyleBackColor = True
        '
        'chkboxFlag15
        '
        Me.chkboxFlag15.AutoSize = True
        Me.chkboxFlag15.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag15.Location = New System.Drawing.Point(160, 182)
        Me.chkboxFlag15.Name = "chkboxFlag15"
        Me.chkboxFlag15.Size = New System.Drawing.Size(220, 24)
        Me.chkboxFlag15.TabIndex = 4
        Me.chkboxFlag15.Text = "Sale Void End Rights"
        Me.chkboxFlag15.UseVisualStyleBackColor = True
        '
        'chkboxFlag14
        '
        Me.chkboxFlag14.AutoSize = True
        Me.chkboxFlag14.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag14.Location = New System.Drawing.Point(160, 122)
        Me.chkboxFlag14.Name = "chkboxFlag14"
        Me.chkboxFlag14.Size = New System.Drawing.Size(322, 24)
        Me.chkboxFlag14.TabIndex = 3
        Me.chkboxFlag14.Text = "Termination Date Requirement"
        Me.chkboxFlag14.UseVisualStyleBackColor = True
        '
        'chkboxFlag11
        '
        Me.chkboxFlag11.AutoSize = True
        Me.chkboxFlag11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag11.Location = New System.Drawing.Point(160, 62)
        Me.chkboxFlag11.Name = "chkboxFlag11"
        Me.chkboxFlag11.Size = New System.Drawing.Size(262, 24)
        Me.chkboxFlag11.TabIndex = 2
        Me.chkboxFlag11.Text = "Override Closing Cash"
        Me.chkboxFlag11.UseVisualStyleBackColor = True
        '
        'chkboxFlag13
        '
        Me.chkboxFlag13.AutoSize = True
        Me.chkboxFlag13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag13.Location = New System.Drawing.Point(160, 92)
        Me.chkboxFlag13.Name = "chkboxFlag13"
        Me.chkboxFlag13.Size = New System.Drawing.Size(252, 24)
        Me.chkboxFlag13.TabIndex = 2
        Me.chkboxFlag13.Text = "Allow Gift Certificates"
        Me.chkboxFlag13.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(337, 546)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(246, 31)
        Me.Button16.TabIndex = 1
        Me.Button16.Text = "Save Changes"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'chkboxFlag12
        '
        Me.chkboxFlag12.AutoSize = True
        Me.chkboxFlag12.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag12.Location = New System.Drawing.Point(160, 32)
        Me.chkboxFlag12.Name = "chkboxFlag12"
        Me.chkboxFlag12.Size = New System.Drawing.Size(358, 24)
        Me.chkboxFlag12.TabIndex = 0
        Me.chkboxFlag12.Text = "Override Order Outcome Validation"
        Me.chkboxFlag12.UseVisualStyleBackColor = True
        '
        'chkboxFlag23
        '
        Me.chkboxFlag23.AutoSize = True
        Me.chkboxFlag23.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxFlag23.Location = New System.Drawing.Point(160, 392)
        Me.chkboxFlag23.Name = "chkboxFlag23"
        Me.chkboxFlag23.Size = New System.Drawing.Size(270, 24)
        Me.chkboxFlag23.TabIndex = 12
        Me.chkboxFlag23.Text = "Restrict Receipt Roll-over"
        Me.chkboxFlag23.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(604, 449)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(241, 36)
        Me.Button18.TabIndex = 36
        Me.Button18.Text = "Import Tax Exempt"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'OptionsForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(881, 683)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimizeBox = False
        Me.Name = "OptionsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Other Params"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents btnPurge As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents lblTwillo As System.Windows.Forms.Label
    Friend WithEvents lblTwillo2 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents chkboxFlag12 As System.Windows.Forms.CheckBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents chkboxFlag11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxFlag13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxFlag14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxFlag15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxFlag16 As System.Windows.Forms.CheckBox
    Friend WithEvents btnClientMDBImport As System.Windows.Forms.Button
    Friend WithEvents chkboxFlag17 As System.Windows.Forms.CheckBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents chkboxFlag18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxFlag19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxFlag21 As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxFlag20 As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxFlag22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxFlag23 As System.Windows.Forms.CheckBox
    Friend WithEvents Button18 As System.Windows.Forms.Button

End Class
End Namespace
