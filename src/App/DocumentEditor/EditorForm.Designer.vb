Namespace App.DocumentEditor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditorForm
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(EditorForm))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cboFields = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.WinFormHtmlEditor1 = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
        Me.Panel5.SuspendLayout()
        Me.WinFormHtmlEditor1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "htm"
        Me.SaveFileDialog1.Filter = "HTML File|*.htm"
        Me.SaveFileDialog1.Title = "Email Template Save As.."
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.cboFields)
        Me.Panel5.Controls.Add(Me.Button5)
        Me.Panel5.Controls.Add(Me.Button4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 491)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(784, 73)
        Me.Panel5.TabIndex = 5
        '
        'cboFields
        '
        Me.cboFields.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFields.FormattingEnabled = True
        Me.cboFields.Items.AddRange(New Object() {"", "FullName", "EmployeeName", "ContactName", "PrimaryPhoneNo", "AlternatePhoneNo", "EmailAddress", "Street", "CreditBalance", "BirthDate", "BusinessName"})
        Me.cboFields.Location = New System.Drawing.Point(10, 30)
        Me.cboFields.Name = "cboFields"
        Me.cboFields.Size = New System.Drawing.Size(206, 21)
        Me.cboFields.TabIndex = 3
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Navy
        Me.Button5.Location = New System.Drawing.Point(237, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(178, 58)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Send Sample Email"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button4.Location = New System.Drawing.Point(437, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(204, 58)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Save Changes"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "HTML File|*.htm"
        Me.OpenFileDialog1.Title = "Select Email Template to Load"
        '
        'WinFormHtmlEditor1
        '
        Me.WinFormHtmlEditor1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WinFormHtmlEditor1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.WinFormHtmlEditor1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.WinFormHtmlEditor1.BackgroundImagePath = ""
        Me.WinFormHtmlEditor1.BaseUrl = ""
        Me.WinFormHtmlEditor1.BodyColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WinFormHtmlEditor1.BodyHtml = ""
        Me.WinFormHtmlEditor1.BodyStyle = ""
        Me.WinFormHtmlEditor1.Charset = "utf-8"
        Me.WinFormHtmlEditor1.DefaultForeColor = System.Drawing.Color.Black
        Me.WinFormHtmlEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WinFormHtmlEditor1.DocumentCSSFilePath = ""
        Me.WinFormHtmlEditor1.DocumentHtml = resources.GetString("WinFormHtmlEditor1.DocumentHtml")
        Me.WinFormHtmlEditor1.DocumentTitle = ""
        Me.WinFormHtmlEditor1.EditorContextMenuStrip = Nothing
        Me.WinFormHtmlEditor1.Location = New System.Drawing.Point(0, 0)
        Me.WinFormHtmlEditor1.Name = "WinFormHtmlEditor1"
        Me.WinFormHtmlEditor1.Options.ConvertFileUrlsToLocalPaths = True
        Me.WinFormHtmlEditor1.Options.FooterTagNavigatorFont = Nothing
        Me.WinFormHtmlEditor1.Options.FooterTagNavigatorTextColor = System.Drawing.Color.Teal
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.Host = Nothing
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.Password = Nothing
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.RemoteFolderPath = Nothing
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.UrlOfTheRemoteFolderPath = Nothing
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.UserName = Nothing
        Me.WinFormHtmlEditor1.Options.YouTubeVideoIFrameDefaultCSS = "width:42%; float:center;"
        Me.WinFormHtmlEditor1.ScrollBarSetting = CType(5, SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility)
        Me.WinFormHtmlEditor1.Size = New System.Drawing.Size(784, 491)
        Me.WinFormHtmlEditor1.SpellCheckOptions.DictionaryFile.DictionaryFilePath = Nothing
        Me.WinFormHtmlEditor1.SpellCheckOptions.WaitAlertMessage = "Please wait..."
        Me.WinFormHtmlEditor1.TabIndex = 6
        Me.WinFormHtmlEditor1.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.WinFormHtmlEditor1.Toolbar1.Name = "Toolbar1"
        Me.WinFormHtmlEditor1.Toolbar1.Size = New System.Drawing.Size(784, 29)
        Me.WinFormHtmlEditor1.Toolbar1.TabIndex = 0
        Me.WinFormHtmlEditor1.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.WinFormHtmlEditor1.Toolbar2.Name = "Toolbar2"
        Me.WinFormHtmlEditor1.Toolbar2.Size = New System.Drawing.Size(784, 29)
        Me.WinFormHtmlEditor1.Toolbar2.TabIndex = 0
        Me.WinFormHtmlEditor1.ToolbarContextMenuStrip = Nothing
        Me.WinFormHtmlEditor1.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WinFormHtmlEditor1.ToolbarFooter.Location = New System.Drawing.Point(0, 466)
        Me.WinFormHtmlEditor1.ToolbarFooter.Name = "ToolbarFooter"
        Me.WinFormHtmlEditor1.ToolbarFooter.Size = New System.Drawing.Size(784, 25)
        Me.WinFormHtmlEditor1.ToolbarFooter.TabIndex = 7
        Me.WinFormHtmlEditor1.z__ignore = False
        '
        'EditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 564)
        Me.Controls.Add(Me.WinFormHtmlEditor1)
        Me.Controls.Add(Me.Panel5)
        Me.Name = "EditorForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email Template Editor"
        Me.Panel5.ResumeLayout(False)
        Me.WinFormHtmlEditor1.ResumeLayout(False)
        Me.WinFormHtmlEditor1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cboFields As System.Windows.Forms.ComboBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents WinFormHtmlEditor1 As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
End Class
End Namespace
