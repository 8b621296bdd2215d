Namespace UniqueGift.Transactions
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransactionForm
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
        If Localization.ResourceStrings.acec(3068) Then
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransactionForm))
            Me.SolvaRex = New Global.SolvaRex.SolvaRexDataSet()
            Me.CertIDTextBox = New System.Windows.Forms.TextBox()
            Me.Client_IDTextBox = New System.Windows.Forms.TextBox()
            Me.TxnDateDateTimePicker = New System.Windows.Forms.DateTimePicker()
            Me.AmountTextBox = New System.Windows.Forms.TextBox()
            Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
            Me.rbRedeem = New System.Windows.Forms.RadioButton()
            Me.rbPurchase = New System.Windows.Forms.RadioButton()
            Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
            Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
            Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
            Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
            Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
            Me.TranAdapter = New System.Data.OleDb.OleDbDataAdapter()
            Me.btnOK = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.Label1 = New System.Windows.Forms.Label()
            Dim CertID_TypeLabel As System.Windows.Forms.Label
            Dim StoreIDLabel As System.Windows.Forms.Label
            Dim Tx_DateLabel As System.Windows.Forms.Label
            CertID_TypeLabel = New System.Windows.Forms.Label()
            StoreIDLabel = New System.Windows.Forms.Label()
            Tx_DateLabel = New System.Windows.Forms.Label()
            CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'CertID_TypeLabel
            '
            CertID_TypeLabel.AutoSize = True
            CertID_TypeLabel.Location = New System.Drawing.Point(34, 70)
            CertID_TypeLabel.Name = Localization.ResourceStrings.aced(443886)
            CertID_TypeLabel.Size = New System.Drawing.Size(54, 13)
            CertID_TypeLabel.TabIndex = 7
            CertID_TypeLabel.Text = Localization.ResourceStrings.aced(443914)
            '
            'StoreIDLabel
            '
            StoreIDLabel.AutoSize = True
            StoreIDLabel.Location = New System.Drawing.Point(34, 151)
            StoreIDLabel.Name = Localization.ResourceStrings.aced(443936)
            StoreIDLabel.Size = New System.Drawing.Size(46, 13)
            StoreIDLabel.TabIndex = 9
            StoreIDLabel.Text = Localization.ResourceStrings.aced(152376)
            '
            'Tx_DateLabel
            '
            Tx_DateLabel.AutoSize = True
            Tx_DateLabel.Location = New System.Drawing.Point(34, 102)
            Tx_DateLabel.Name = Localization.ResourceStrings.aced(443962)
            Tx_DateLabel.Size = New System.Drawing.Size(63, 13)
            Tx_DateLabel.TabIndex = 11
            Tx_DateLabel.Text = Localization.ResourceStrings.aced(443998)
            '
            'SolvaRex
            '
            Me.SolvaRex.DataSetName = Localization.ResourceStrings.aced(756)
            Me.SolvaRex.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            '
            'CertIDTextBox
            '
            Me.CertIDTextBox.Location = New System.Drawing.Point(-3, 251)
            Me.CertIDTextBox.Name = Localization.ResourceStrings.aced(384738)
            Me.CertIDTextBox.Size = New System.Drawing.Size(200, 20)
            Me.CertIDTextBox.TabIndex = 4
            '
            'Client_IDTextBox
            '
            Me.Client_IDTextBox.Location = New System.Drawing.Point(-3, 277)
            Me.Client_IDTextBox.Name = Localization.ResourceStrings.aced(118308)
            Me.Client_IDTextBox.Size = New System.Drawing.Size(200, 20)
            Me.Client_IDTextBox.TabIndex = 6
            '
            'TxnDateDateTimePicker
            '
            Me.TxnDateDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding(Localization.ResourceStrings.aced(149444), Me.SolvaRex, Localization.ResourceStrings.aced(444026), True))
            Me.TxnDateDateTimePicker.Location = New System.Drawing.Point(103, 66)
            Me.TxnDateDateTimePicker.Name = Localization.ResourceStrings.aced(444070)
            Me.TxnDateDateTimePicker.Size = New System.Drawing.Size(200, 20)
            Me.TxnDateDateTimePicker.TabIndex = 8
            '
            'AmountTextBox
            '
            Me.AmountTextBox.Location = New System.Drawing.Point(103, 148)
            Me.AmountTextBox.Name = Localization.ResourceStrings.aced(2838)
            Me.AmountTextBox.Size = New System.Drawing.Size(200, 20)
            Me.AmountTextBox.TabIndex = 10
            '
            'DescriptionTextBox
            '
            Me.DescriptionTextBox.Location = New System.Drawing.Point(103, 99)
            Me.DescriptionTextBox.MaxLength = 49
            Me.DescriptionTextBox.Name = Localization.ResourceStrings.aced(444116)
            Me.DescriptionTextBox.Size = New System.Drawing.Size(200, 20)
            Me.DescriptionTextBox.TabIndex = 12
            '
            'rbRedeem
            '
            Me.rbRedeem.AutoSize = True
            Me.rbRedeem.Checked = True
            Me.rbRedeem.Location = New System.Drawing.Point(56, 12)
            Me.rbRedeem.Name = Localization.ResourceStrings.aced(444156)
            Me.rbRedeem.Size = New System.Drawing.Size(65, 17)
            Me.rbRedeem.TabIndex = 14
            Me.rbRedeem.TabStop = True
            Me.rbRedeem.Text = Localization.ResourceStrings.aced(168288)
            Me.rbRedeem.UseVisualStyleBackColor = True
            '
            'rbPurchase
            '
            Me.rbPurchase.AutoSize = True
            Me.rbPurchase.Location = New System.Drawing.Point(172, 12)
            Me.rbPurchase.Name = Localization.ResourceStrings.aced(444176)
            Me.rbPurchase.Size = New System.Drawing.Size(70, 17)
            Me.rbPurchase.TabIndex = 13
            Me.rbPurchase.Text = Localization.ResourceStrings.aced(2494)
            Me.rbPurchase.UseVisualStyleBackColor = True
            '
            'OleDbSelectCommand1
            '
            Me.OleDbSelectCommand1.CommandText = Localization.ResourceStrings.aced(4354)
            Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
            '
            'OleDbConnection1
            '
            Me.OleDbConnection1.ConnectionString = Global.My.MySettings.Default.uniquegiftConnectionString
            '
            'OleDbInsertCommand1
            '
            Me.OleDbInsertCommand1.CommandText = Localization.ResourceStrings.aced(4132)
            Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
            Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3008), System.Data.OleDb.OleDbType.[Integer], 0, Localization.ResourceStrings.aced(3008)), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3024), System.Data.OleDb.OleDbType.[Integer], 0, Localization.ResourceStrings.aced(3024)), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(2288), System.Data.OleDb.OleDbType.[Date], 0, Localization.ResourceStrings.aced(2288)), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(256), System.Data.OleDb.OleDbType.[Double], 0, Localization.ResourceStrings.aced(256)), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(2392), System.Data.OleDb.OleDbType.VarWChar, 0, Localization.ResourceStrings.aced(2392))})
            '
            'OleDbUpdateCommand1
            '
            Me.OleDbUpdateCommand1.CommandText = resources.GetString(Localization.ResourceStrings.aced(49306))
            Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
            Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3008), System.Data.OleDb.OleDbType.[Integer], 0, Localization.ResourceStrings.aced(3008)), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3024), System.Data.OleDb.OleDbType.[Integer], 0, Localization.ResourceStrings.aced(3024)), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(2288), System.Data.OleDb.OleDbType.[Date], 0, Localization.ResourceStrings.aced(2288)), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(256), System.Data.OleDb.OleDbType.[Double], 0, Localization.ResourceStrings.aced(256)), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(2392), System.Data.OleDb.OleDbType.VarWChar, 0, Localization.ResourceStrings.aced(2392)), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3742), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2992), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3776), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(3008), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3806), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(3008), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3840), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(3024), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3876), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(3024), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3916), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2288), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3948), System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2288), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3984), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(256), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(4014), System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(256), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(4048), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2392), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(4088), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2392), System.Data.DataRowVersion.Original, Nothing)})
            '
            'OleDbDeleteCommand1
            '
            Me.OleDbDeleteCommand1.CommandText = resources.GetString(Localization.ResourceStrings.aced(48140))
            Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
            Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3742), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2992), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3776), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(3008), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3806), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(3008), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3840), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(3024), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3876), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(3024), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3916), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2288), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3948), System.Data.OleDb.OleDbType.[Date], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2288), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(3984), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(256), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(4014), System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(256), System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(4048), System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2392), System.Data.DataRowVersion.Original, True, Nothing), New System.Data.OleDb.OleDbParameter(Localization.ResourceStrings.aced(4088), System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Localization.ResourceStrings.aced(2392), System.Data.DataRowVersion.Original, Nothing)})
            '
            'TranAdapter
            '
            Me.TranAdapter.DeleteCommand = Me.OleDbDeleteCommand1
            Me.TranAdapter.InsertCommand = Me.OleDbInsertCommand1
            Me.TranAdapter.SelectCommand = Me.OleDbSelectCommand1
            Me.TranAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping(Localization.ResourceStrings.aced(2978), Localization.ResourceStrings.aced(2868), New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping(Localization.ResourceStrings.aced(2992), Localization.ResourceStrings.aced(2992)), New System.Data.Common.DataColumnMapping(Localization.ResourceStrings.aced(3008), Localization.ResourceStrings.aced(3008)), New System.Data.Common.DataColumnMapping(Localization.ResourceStrings.aced(3024), Localization.ResourceStrings.aced(3024)), New System.Data.Common.DataColumnMapping(Localization.ResourceStrings.aced(2288), Localization.ResourceStrings.aced(2288)), New System.Data.Common.DataColumnMapping(Localization.ResourceStrings.aced(256), Localization.ResourceStrings.aced(256)), New System.Data.Common.DataColumnMapping(Localization.ResourceStrings.aced(2392), Localization.ResourceStrings.aced(2392))})})
            Me.TranAdapter.UpdateCommand = Me.OleDbUpdateCommand1
            '
            'btnOK
            '
            Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnOK.Location = New System.Drawing.Point(190, 191)
            Me.btnOK.Name = Localization.ResourceStrings.aced(2716)
            Me.btnOK.Size = New System.Drawing.Size(75, 23)
            Me.btnOK.TabIndex = 16
            Me.btnOK.Text = Localization.ResourceStrings.aced(155030)
            Me.btnOK.UseVisualStyleBackColor = True
            '
            'btnCancel
            '
            Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnCancel.Location = New System.Drawing.Point(271, 191)
            Me.btnCancel.Name = Localization.ResourceStrings.aced(156122)
            Me.btnCancel.Size = New System.Drawing.Size(75, 23)
            Me.btnCancel.TabIndex = 15
            Me.btnCancel.Text = Localization.ResourceStrings.aced(376)
            Me.btnCancel.UseVisualStyleBackColor = True
            '
            'Label1
            '
            Me.Label1.AutoSize = True
            Me.Label1.Location = New System.Drawing.Point(34, 132)
            Me.Label1.Name = Localization.ResourceStrings.aced(604)
            Me.Label1.Size = New System.Drawing.Size(135, 13)
            Me.Label1.TabIndex = 17
            Me.Label1.Text = Localization.ResourceStrings.aced(444200)
            '
            'TransactionForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            Me.AutoSize = True
            Me.ClientSize = New System.Drawing.Size(358, 223)
            Me.Controls.Add(Me.Label1)
            Me.Controls.Add(Me.btnOK)
            Me.Controls.Add(Me.btnCancel)
            Me.Controls.Add(Me.rbRedeem)
            Me.Controls.Add(Me.rbPurchase)
            Me.Controls.Add(Me.CertIDTextBox)
            Me.Controls.Add(Me.Client_IDTextBox)
            Me.Controls.Add(CertID_TypeLabel)
            Me.Controls.Add(Me.TxnDateDateTimePicker)
            Me.Controls.Add(StoreIDLabel)
            Me.Controls.Add(Me.AmountTextBox)
            Me.Controls.Add(Tx_DateLabel)
            Me.Controls.Add(Me.DescriptionTextBox)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = Localization.ResourceStrings.aced(444252)
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = Localization.ResourceStrings.aced(444252)
            CType(Me.SolvaRex, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End If
    End Sub
    Friend WithEvents SolvaRex As Global.SolvaRex.SolvaRexDataSet
    Friend WithEvents CertIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Client_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TxnDateDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents rbRedeem As System.Windows.Forms.RadioButton
    Friend WithEvents rbPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TranAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
