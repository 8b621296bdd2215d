Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    Private _ryTable As CertQueryDataTable
    
    Private _rzTable As TransactionQueryDataTable
    
    Private _certificateDataTable As ClientDataTable
    
    Private _certTable As RetailDataTable
    
    Private _commissionTable As EmployeeDataTable
    
    Private _certificateTable As ServiceDataTable
    
    Private _valroLixTable As ValroLixTable
    
    Private _certRecordTable As GiftCertsDataTable
    
    Private _certificateTable2 As SysValsDataTable
    
    Private _secondaryTable As ClientPixDataTable
    
    Private _transactionLineTable As TransactionLineTable
    
    Private _certificateTable3 As DelTxnDataTable
    
    Private _certRecordTable2 As EmailDataTable
    
    Private _certificateDataTable2 As EmailRulesDataTable
    
    Private _certificateTable4 As EmailSettingsDataTable
    
    Private _contentTable As EmailTemplateDataTable
    
    Private _certSchemaTable As ApptDataTable
    
    Private _certificateTable5 As ApptEmailDataTable
    
    Private _keyTable As KeyTable
    
    Private _certTable2 As EmpCommisionDataTable
    
    Private _certTable3 As TxnDataTable
    
    Private _certificateDataTable3 As PrinterPrefsDataTable
    
    Private _certRecordTable3 As EmpScheduleDataTable
    
    Private _amountTable As CashDrawerDataTable
    
    Private _anyContentTable As EmpWorkScheduleDataTable
    
    Private _valroLixTable2 As EmpTimeClockDataTable
    
    Private _certDetailTable As CertDetailTable
    
    Private _certificateTable6 As EmployeeAppointmentDataTable
    
    Private _amountTable2 As ExpensesDataTable
    
    Private _pairTable As VisitsDataTable
    
    Private _certificateTable7 As EmpAptListingDataTable
    
    Private _detailTable As CommisionPointsDataTable
    
    Private _certificateTable8 As DailySalesDataTable
    
    Private _cashReportTable As CashDrawerMgtDataTable
    
    Private _certificateTable9 As EODDataTable
    
    Private _entryTable As EmailTextDataTable
    
    Private _certificateTable10 As ChartDataDataTable
    
    Private _entryTable2 As ClientReferralDataTable
    
    Private _entryTable3 As PackagePartDataTable
    
    Private _appointmentTable As DelApptDataTable
    
    Private _certDetailTable2 As CancelLogDataTable
    
    Private _itemTable As FacilityDataTable
    
    Private _ledgerTable As TipsDataTable
    
    Private _certificateTable11 As POMasterDataTable
    
    Private _certificateInfoTable As POItemDataTable
    
    Private _certDetailTable3 As CCDataDataTable
    
    Private _certificateTable12 As VendorDataTable
    
    Private _certificateSummaryTable As GiftCardUsageDataTable
    
    Private _certificateDetailTable As GiftCardUsageDetailDataTable
    
    Private _keyTable2 As PrePaysDataTable
    
    Private _certificateRecordTable As PrePayTransactionsDataTable
    
    Private _certificateDataTable4 As PrePaySalesDataTable
    
    Private _recordDataTable As ScreenDataTable
    
    Private _certificateTable13 As CertificateTable13
    
    Private _certificateTable14 As BackBarTxnLineDataTable
    
    Private _decimalTable As DecimalTable
    
    Private _certificateTable15 As LoyaltyPointAdjDataTable
    
    Private _anyContentTable2 As EmpServicePriceLevelDataTable
    
    Private _amountTable3 As CommisionDataTable
    
    Private _certDeletionTable As DeletedGiftCertsDataTable
    
    Private _certificateTable16 As ServicePriceLevelDataTable
    
    Private _rowChangeTable As CarrierDataTable
    
    Private _certificateTable17 As inetapptDataTable
    
    Private _keyValueTable As ClientTypeDataTable
    
    Private _tokenTable As TokensDataTable
    
    Private _tokenLineTable As TknLineDataTable
    
    Private _onAccountTable As OnAccountDataTable
    
    Private _transactionTable As TransactionsDataTable
    
    Private _smsTextTable As SmsTextTable
    
    Private _serviceGroupTable As ServiceGroupDataTable
    
    Private _serviceGroupItemTable As ServiceGroupItemDataTable
    
    Private _invoiceTable As InvoiceDataTable
    
    Private _retailCategoryTable As RetailCategoryDataTable
    
    Private _smsBlastMessageTable As SmsBlastMsgtDataTable
    
    Private _tokenRelation As Global.System.Data.DataRelation
    
    Private _onAccountRelation As Global.System.Data.DataRelation
    
    Private _invoiceRelation As Global.System.Data.DataRelation
    
    Private _schemaMode As Global.System.Data.SchemaSerializationMode
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tokens() As TokensDataTable
        Get
            Return Me._tokenTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TknLine() As TknLineDataTable
        Get
            Return Me._tokenLineTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OnAccount() As OnAccountDataTable
        Get
            Return Me._onAccountTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Transactions() As TransactionsDataTable
        Get
            Return Me._transactionTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SMSText() As SmsTextTable
        Get
            Return Me._smsTextTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ServiceGroup() As ServiceGroupDataTable
        Get
            Return Me._serviceGroupTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ServiceGroupItem() As ServiceGroupItemDataTable
        Get
            Return Me._serviceGroupItemTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Invoice() As InvoiceDataTable
        Get
            Return Me._invoiceTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RetailCategory() As RetailCategoryDataTable
        Get
            Return Me._retailCategoryTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SmsBlastMsgt() As SmsBlastMsgtDataTable
        Get
            Return Me._smsBlastMessageTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaMode
        End Get
        Set
            Me._schemaMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TableItems() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property RelationItems() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As SolvaRexDataSet = CType(MyBase.Clone,SolvaRexDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Localization.ResourceStrings.IsFlagSet(4584)) Then
            Return
        End If
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(38370))) Is Nothing) Then
                Me.Tables.Add(New CertQueryDataTable(ds.Tables(Localization.ResourceStrings.GetString(38370))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(2200))) Is Nothing) Then
                Me.Tables.Add(New TransactionQueryDataTable(ds.Tables(Localization.ResourceStrings.GetString(2200))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(782))) Is Nothing) Then
                Me.Tables.Add(New ClientDataTable(ds.Tables(Localization.ResourceStrings.GetString(782))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(38604))) Is Nothing) Then
                Me.Tables.Add(New RetailDataTable(ds.Tables(Localization.ResourceStrings.GetString(38604))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(17884))) Is Nothing) Then
                Me.Tables.Add(New EmployeeDataTable(ds.Tables(Localization.ResourceStrings.GetString(17884))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(17904))) Is Nothing) Then
                Me.Tables.Add(New ServiceDataTable(ds.Tables(Localization.ResourceStrings.GetString(17904))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(2868))) Is Nothing) Then
                Me.Tables.Add(New ValroLixTable(ds.Tables(Localization.ResourceStrings.GetString(2868))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(159612))) Is Nothing) Then
                Me.Tables.Add(New GiftCertsDataTable(ds.Tables(Localization.ResourceStrings.GetString(159612))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(6758))) Is Nothing) Then
                Me.Tables.Add(New SysValsDataTable(ds.Tables(Localization.ResourceStrings.GetString(6758))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(177190))) Is Nothing) Then
                Me.Tables.Add(New ClientPixDataTable(ds.Tables(Localization.ResourceStrings.GetString(177190))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(41088))) Is Nothing) Then
                Me.Tables.Add(New TransactionLineTable(ds.Tables(Localization.ResourceStrings.GetString(41088))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(467784))) Is Nothing) Then
                Me.Tables.Add(New DelTxnDataTable(ds.Tables(Localization.ResourceStrings.GetString(467784))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(25648))) Is Nothing) Then
                Me.Tables.Add(New EmailDataTable(ds.Tables(Localization.ResourceStrings.GetString(25648))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(127380))) Is Nothing) Then
                Me.Tables.Add(New EmailRulesDataTable(ds.Tables(Localization.ResourceStrings.GetString(127380))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(281880))) Is Nothing) Then
                Me.Tables.Add(New EmailSettingsDataTable(ds.Tables(Localization.ResourceStrings.GetString(281880))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(316032))) Is Nothing) Then
                Me.Tables.Add(New EmailTemplateDataTable(ds.Tables(Localization.ResourceStrings.GetString(316032))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(20728))) Is Nothing) Then
                Me.Tables.Add(New ApptDataTable(ds.Tables(Localization.ResourceStrings.GetString(20728))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(42196))) Is Nothing) Then
                Me.Tables.Add(New ApptEmailDataTable(ds.Tables(Localization.ResourceStrings.GetString(42196))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(168600))) Is Nothing) Then
                Me.Tables.Add(New KeyTable(ds.Tables(Localization.ResourceStrings.GetString(168600))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(44778))) Is Nothing) Then
                Me.Tables.Add(New EmpCommisionDataTable(ds.Tables(Localization.ResourceStrings.GetString(44778))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(41966))) Is Nothing) Then
                Me.Tables.Add(New TxnDataTable(ds.Tables(Localization.ResourceStrings.GetString(41966))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(209284))) Is Nothing) Then
                Me.Tables.Add(New PrinterPrefsDataTable(ds.Tables(Localization.ResourceStrings.GetString(209284))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(279374))) Is Nothing) Then
                Me.Tables.Add(New EmpScheduleDataTable(ds.Tables(Localization.ResourceStrings.GetString(279374))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(49744))) Is Nothing) Then
                Me.Tables.Add(New CashDrawerDataTable(ds.Tables(Localization.ResourceStrings.GetString(49744))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(331738))) Is Nothing) Then
                Me.Tables.Add(New EmpWorkScheduleDataTable(ds.Tables(Localization.ResourceStrings.GetString(331738))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(16290))) Is Nothing) Then
                Me.Tables.Add(New EmpTimeClockDataTable(ds.Tables(Localization.ResourceStrings.GetString(16290))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(516692))) Is Nothing) Then
                Me.Tables.Add(New CertDetailTable(ds.Tables(Localization.ResourceStrings.GetString(516692))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(47066))) Is Nothing) Then
                Me.Tables.Add(New EmployeeAppointmentDataTable(ds.Tables(Localization.ResourceStrings.GetString(47066))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(554988))) Is Nothing) Then
                Me.Tables.Add(New ExpensesDataTable(ds.Tables(Localization.ResourceStrings.GetString(554988))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(46344))) Is Nothing) Then
                Me.Tables.Add(New VisitsDataTable(ds.Tables(Localization.ResourceStrings.GetString(46344))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(555008))) Is Nothing) Then
                Me.Tables.Add(New EmpAptListingDataTable(ds.Tables(Localization.ResourceStrings.GetString(555008))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(47760))) Is Nothing) Then
                Me.Tables.Add(New CommisionPointsDataTable(ds.Tables(Localization.ResourceStrings.GetString(47760))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(49372))) Is Nothing) Then
                Me.Tables.Add(New DailySalesDataTable(ds.Tables(Localization.ResourceStrings.GetString(49372))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(47850))) Is Nothing) Then
                Me.Tables.Add(New CashDrawerMgtDataTable(ds.Tables(Localization.ResourceStrings.GetString(47850))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(340248))) Is Nothing) Then
                Me.Tables.Add(New EODDataTable(ds.Tables(Localization.ResourceStrings.GetString(340248))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(281784))) Is Nothing) Then
                Me.Tables.Add(New EmailTextDataTable(ds.Tables(Localization.ResourceStrings.GetString(281784))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(51696))) Is Nothing) Then
                Me.Tables.Add(New ChartDataDataTable(ds.Tables(Localization.ResourceStrings.GetString(51696))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(51782))) Is Nothing) Then
                Me.Tables.Add(New ClientReferralDataTable(ds.Tables(Localization.ResourceStrings.GetString(51782))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(422618))) Is Nothing) Then
                Me.Tables.Add(New PackagePartDataTable(ds.Tables(Localization.ResourceStrings.GetString(422618))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(442206))) Is Nothing) Then
                Me.Tables.Add(New DelApptDataTable(ds.Tables(Localization.ResourceStrings.GetString(442206))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(52382))) Is Nothing) Then
                Me.Tables.Add(New CancelLogDataTable(ds.Tables(Localization.ResourceStrings.GetString(52382))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(21406))) Is Nothing) Then
                Me.Tables.Add(New FacilityDataTable(ds.Tables(Localization.ResourceStrings.GetString(21406))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(555038))) Is Nothing) Then
                Me.Tables.Add(New TipsDataTable(ds.Tables(Localization.ResourceStrings.GetString(555038))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(459626))) Is Nothing) Then
                Me.Tables.Add(New POMasterDataTable(ds.Tables(Localization.ResourceStrings.GetString(459626))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(462732))) Is Nothing) Then
                Me.Tables.Add(New POItemDataTable(ds.Tables(Localization.ResourceStrings.GetString(462732))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(470254))) Is Nothing) Then
                Me.Tables.Add(New CCDataDataTable(ds.Tables(Localization.ResourceStrings.GetString(470254))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(61488))) Is Nothing) Then
                Me.Tables.Add(New VendorDataTable(ds.Tables(Localization.ResourceStrings.GetString(61488))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(405076))) Is Nothing) Then
                Me.Tables.Add(New GiftCardUsageDataTable(ds.Tables(Localization.ResourceStrings.GetString(405076))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(110590))) Is Nothing) Then
                Me.Tables.Add(New GiftCardUsageDetailDataTable(ds.Tables(Localization.ResourceStrings.GetString(110590))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(473984))) Is Nothing) Then
                Me.Tables.Add(New PrePaysDataTable(ds.Tables(Localization.ResourceStrings.GetString(473984))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(80972))) Is Nothing) Then
                Me.Tables.Add(New PrePayTransactionsDataTable(ds.Tables(Localization.ResourceStrings.GetString(80972))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(115046))) Is Nothing) Then
                Me.Tables.Add(New PrePaySalesDataTable(ds.Tables(Localization.ResourceStrings.GetString(115046))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(54236))) Is Nothing) Then
                Me.Tables.Add(New ScreenDataTable(ds.Tables(Localization.ResourceStrings.GetString(54236))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(54636))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable13(ds.Tables(Localization.ResourceStrings.GetString(54636))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(334648))) Is Nothing) Then
                Me.Tables.Add(New BackBarTxnLineDataTable(ds.Tables(Localization.ResourceStrings.GetString(334648))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(455900))) Is Nothing) Then
                Me.Tables.Add(New DecimalTable(ds.Tables(Localization.ResourceStrings.GetString(455900))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(425582))) Is Nothing) Then
                Me.Tables.Add(New LoyaltyPointAdjDataTable(ds.Tables(Localization.ResourceStrings.GetString(425582))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(425116))) Is Nothing) Then
                Me.Tables.Add(New EmpServicePriceLevelDataTable(ds.Tables(Localization.ResourceStrings.GetString(425116))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(474048))) Is Nothing) Then
                Me.Tables.Add(New CommisionDataTable(ds.Tables(Localization.ResourceStrings.GetString(474048))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(68968))) Is Nothing) Then
                Me.Tables.Add(New DeletedGiftCertsDataTable(ds.Tables(Localization.ResourceStrings.GetString(68968))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(994))) Is Nothing) Then
                Me.Tables.Add(New ServicePriceLevelDataTable(ds.Tables(Localization.ResourceStrings.GetString(994))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(164462))) Is Nothing) Then
                Me.Tables.Add(New CarrierDataTable(ds.Tables(Localization.ResourceStrings.GetString(164462))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(29038))) Is Nothing) Then
                Me.Tables.Add(New inetapptDataTable(ds.Tables(Localization.ResourceStrings.GetString(29038))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(37958))) Is Nothing) Then
                Me.Tables.Add(New ClientTypeDataTable(ds.Tables(Localization.ResourceStrings.GetString(37958))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(209022))) Is Nothing) Then
                Me.Tables.Add(New TokensDataTable(ds.Tables(Localization.ResourceStrings.GetString(209022))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(555062))) Is Nothing) Then
                Me.Tables.Add(New TknLineDataTable(ds.Tables(Localization.ResourceStrings.GetString(555062))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(339456))) Is Nothing) Then
                Me.Tables.Add(New OnAccountDataTable(ds.Tables(Localization.ResourceStrings.GetString(339456))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(168304))) Is Nothing) Then
                Me.Tables.Add(New TransactionsDataTable(ds.Tables(Localization.ResourceStrings.GetString(168304))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(555080))) Is Nothing) Then
                Me.Tables.Add(New SmsTextTable(ds.Tables(Localization.ResourceStrings.GetString(555080))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(527010))) Is Nothing) Then
                Me.Tables.Add(New ServiceGroupDataTable(ds.Tables(Localization.ResourceStrings.GetString(527010))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(424682))) Is Nothing) Then
                Me.Tables.Add(New ServiceGroupItemDataTable(ds.Tables(Localization.ResourceStrings.GetString(424682))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(119750))) Is Nothing) Then
                Me.Tables.Add(New InvoiceDataTable(ds.Tables(Localization.ResourceStrings.GetString(119750))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(391640))) Is Nothing) Then
                Me.Tables.Add(New RetailCategoryDataTable(ds.Tables(Localization.ResourceStrings.GetString(391640))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(134046))) Is Nothing) Then
                Me.Tables.Add(New SmsBlastMsgtDataTable(ds.Tables(Localization.ResourceStrings.GetString(134046))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVarsCore(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVarsCore(ByVal initTable As Boolean)
        If (Localization.ResourceStrings.IsFlagSet(4588)) Then
            Return
        End If
        Me._ryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(38370)),CertQueryDataTable)
        If (initTable = true) Then
            If (Not (Me._ryTable) Is Nothing) Then
                Me._ryTable.InitVars
            End If
        End If
        Me._rzTable = CType(Me.Tables(Localization.ResourceStrings.GetString(2200)),TransactionQueryDataTable)
        If (initTable = true) Then
            If (Not (Me._rzTable) Is Nothing) Then
                Me._rzTable.InitVars
            End If
        End If
        Me._certificateDataTable = CType(Me.Tables(Localization.ResourceStrings.GetString(782)),ClientDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateDataTable) Is Nothing) Then
                Me._certificateDataTable.InitVars
            End If
        End If
        Me._certTable = CType(Me.Tables(Localization.ResourceStrings.GetString(38604)),RetailDataTable)
        If (initTable = true) Then
            If (Not (Me._certTable) Is Nothing) Then
                Me._certTable.InitVars
            End If
        End If
        Me._commissionTable = CType(Me.Tables(Localization.ResourceStrings.GetString(17884)),EmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me._commissionTable) Is Nothing) Then
                Me._commissionTable.InitVars
            End If
        End If
        Me._certificateTable = CType(Me.Tables(Localization.ResourceStrings.GetString(17904)),ServiceDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable) Is Nothing) Then
                Me._certificateTable.InitVars
            End If
        End If
        Me._valroLixTable = CType(Me.Tables(Localization.ResourceStrings.GetString(2868)),ValroLixTable)
        If (initTable = true) Then
            If (Not (Me._valroLixTable) Is Nothing) Then
                Me._valroLixTable.BindColumns
            End If
        End If
        Me._certRecordTable = CType(Me.Tables(Localization.ResourceStrings.GetString(159612)),GiftCertsDataTable)
        If (initTable = true) Then
            If (Not (Me._certRecordTable) Is Nothing) Then
                Me._certRecordTable.InitVars
            End If
        End If
        Me._certificateTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(6758)),SysValsDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable2) Is Nothing) Then
                Me._certificateTable2.InitClass
            End If
        End If
        Me._secondaryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(177190)),ClientPixDataTable)
        If (initTable = true) Then
            If (Not (Me._secondaryTable) Is Nothing) Then
                Me._secondaryTable.InitVars
            End If
        End If
        Me._transactionLineTable = CType(Me.Tables(Localization.ResourceStrings.GetString(41088)),TransactionLineTable)
        If (initTable = true) Then
            If (Not (Me._transactionLineTable) Is Nothing) Then
                Me._transactionLineTable.InitVars
            End If
        End If
        Me._certificateTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(467784)),DelTxnDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable3) Is Nothing) Then
                Me._certificateTable3.InitVars
            End If
        End If
        Me._certRecordTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(25648)),EmailDataTable)
        If (initTable = true) Then
            If (Not (Me._certRecordTable2) Is Nothing) Then
                Me._certRecordTable2.InitVars
            End If
        End If
        Me._certificateDataTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(127380)),EmailRulesDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateDataTable2) Is Nothing) Then
                Me._certificateDataTable2.BindColumns
            End If
        End If
        Me._certificateTable4 = CType(Me.Tables(Localization.ResourceStrings.GetString(281880)),EmailSettingsDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable4) Is Nothing) Then
                Me._certificateTable4.InitVars
            End If
        End If
        Me._contentTable = CType(Me.Tables(Localization.ResourceStrings.GetString(316032)),EmailTemplateDataTable)
        If (initTable = true) Then
            If (Not (Me._contentTable) Is Nothing) Then
                Me._contentTable.InitVars
            End If
        End If
        Me._certSchemaTable = CType(Me.Tables(Localization.ResourceStrings.GetString(20728)),ApptDataTable)
        If (initTable = true) Then
            If (Not (Me._certSchemaTable) Is Nothing) Then
                Me._certSchemaTable.InitVars
            End If
        End If
        Me._certificateTable5 = CType(Me.Tables(Localization.ResourceStrings.GetString(42196)),ApptEmailDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable5) Is Nothing) Then
                Me._certificateTable5.InitVars
            End If
        End If
        Me._keyTable = CType(Me.Tables(Localization.ResourceStrings.GetString(168600)),KeyTable)
        If (initTable = true) Then
            If (Not (Me._keyTable) Is Nothing) Then
                Me._keyTable.BindColumns
            End If
        End If
        Me._certTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(44778)),EmpCommisionDataTable)
        If (initTable = true) Then
            If (Not (Me._certTable2) Is Nothing) Then
                Me._certTable2.InitVars
            End If
        End If
        Me._certTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(41966)),TxnDataTable)
        If (initTable = true) Then
            If (Not (Me._certTable3) Is Nothing) Then
                Me._certTable3.InitColumns
            End If
        End If
        Me._certificateDataTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(209284)),PrinterPrefsDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateDataTable3) Is Nothing) Then
                Me._certificateDataTable3.InitColumns
            End If
        End If
        Me._certRecordTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(279374)),EmpScheduleDataTable)
        If (initTable = true) Then
            If (Not (Me._certRecordTable3) Is Nothing) Then
                Me._certRecordTable3.InitVars
            End If
        End If
        Me._amountTable = CType(Me.Tables(Localization.ResourceStrings.GetString(49744)),CashDrawerDataTable)
        If (initTable = true) Then
            If (Not (Me._amountTable) Is Nothing) Then
                Me._amountTable.InitVars
            End If
        End If
        Me._anyContentTable = CType(Me.Tables(Localization.ResourceStrings.GetString(331738)),EmpWorkScheduleDataTable)
        If (initTable = true) Then
            If (Not (Me._anyContentTable) Is Nothing) Then
                Me._anyContentTable.InitCertificateColumns
            End If
        End If
        Me._valroLixTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(16290)),EmpTimeClockDataTable)
        If (initTable = true) Then
            If (Not (Me._valroLixTable2) Is Nothing) Then
                Me._valroLixTable2.InitColumns
            End If
        End If
        Me._certDetailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(516692)),CertDetailTable)
        If (initTable = true) Then
            If (Not (Me._certDetailTable) Is Nothing) Then
                Me._certDetailTable.InitColumns
            End If
        End If
        Me._certificateTable6 = CType(Me.Tables(Localization.ResourceStrings.GetString(47066)),EmployeeAppointmentDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable6) Is Nothing) Then
                Me._certificateTable6.InitColumns
            End If
        End If
        Me._amountTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(554988)),ExpensesDataTable)
        If (initTable = true) Then
            If (Not (Me._amountTable2) Is Nothing) Then
                Me._amountTable2.InitColumns
            End If
        End If
        Me._pairTable = CType(Me.Tables(Localization.ResourceStrings.GetString(46344)),VisitsDataTable)
        If (initTable = true) Then
            If (Not (Me._pairTable) Is Nothing) Then
                Me._pairTable.BindColumns
            End If
        End If
        Me._certificateTable7 = CType(Me.Tables(Localization.ResourceStrings.GetString(555008)),EmpAptListingDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable7) Is Nothing) Then
                Me._certificateTable7.BindColumns
            End If
        End If
        Me._detailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(47760)),CommisionPointsDataTable)
        If (initTable = true) Then
            If (Not (Me._detailTable) Is Nothing) Then
                Me._detailTable.InitVars
            End If
        End If
        Me._certificateTable8 = CType(Me.Tables(Localization.ResourceStrings.GetString(49372)),DailySalesDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable8) Is Nothing) Then
                Me._certificateTable8.BindColumns
            End If
        End If
        Me._cashReportTable = CType(Me.Tables(Localization.ResourceStrings.GetString(47850)),CashDrawerMgtDataTable)
        If (initTable = true) Then
            If (Not (Me._cashReportTable) Is Nothing) Then
                Me._cashReportTable.InitVars
            End If
        End If
        Me._certificateTable9 = CType(Me.Tables(Localization.ResourceStrings.GetString(340248)),EODDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable9) Is Nothing) Then
                Me._certificateTable9.InitVars
            End If
        End If
        Me._entryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(281784)),EmailTextDataTable)
        If (initTable = true) Then
            If (Not (Me._entryTable) Is Nothing) Then
                Me._entryTable.InitVars
            End If
        End If
        Me._certificateTable10 = CType(Me.Tables(Localization.ResourceStrings.GetString(51696)),ChartDataDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable10) Is Nothing) Then
                Me._certificateTable10.BindColumns
            End If
        End If
        Me._entryTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(51782)),ClientReferralDataTable)
        If (initTable = true) Then
            If (Not (Me._entryTable2) Is Nothing) Then
                Me._entryTable2.BindColumns
            End If
        End If
        Me._entryTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(422618)),PackagePartDataTable)
        If (initTable = true) Then
            If (Not (Me._entryTable3) Is Nothing) Then
                Me._entryTable3.InitVars
            End If
        End If
        Me._appointmentTable = CType(Me.Tables(Localization.ResourceStrings.GetString(442206)),DelApptDataTable)
        If (initTable = true) Then
            If (Not (Me._appointmentTable) Is Nothing) Then
                Me._appointmentTable.BindColumns
            End If
        End If
        Me._certDetailTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(52382)),CancelLogDataTable)
        If (initTable = true) Then
            If (Not (Me._certDetailTable2) Is Nothing) Then
                Me._certDetailTable2.BindColumns
            End If
        End If
        Me._itemTable = CType(Me.Tables(Localization.ResourceStrings.GetString(21406)),FacilityDataTable)
        If (initTable = true) Then
            If (Not (Me._itemTable) Is Nothing) Then
                Me._itemTable.BindColumns
            End If
        End If
        Me._ledgerTable = CType(Me.Tables(Localization.ResourceStrings.GetString(555038)),TipsDataTable)
        If (initTable = true) Then
            If (Not (Me._ledgerTable) Is Nothing) Then
                Me._ledgerTable.BindColumns
            End If
        End If
        Me._certificateTable11 = CType(Me.Tables(Localization.ResourceStrings.GetString(459626)),POMasterDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable11) Is Nothing) Then
                Me._certificateTable11.InitColumns
            End If
        End If
        Me._certificateInfoTable = CType(Me.Tables(Localization.ResourceStrings.GetString(462732)),POItemDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateInfoTable) Is Nothing) Then
                Me._certificateInfoTable.BindColumns
            End If
        End If
        Me._certDetailTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(470254)),CCDataDataTable)
        If (initTable = true) Then
            If (Not (Me._certDetailTable3) Is Nothing) Then
                Me._certDetailTable3.BindColumns
            End If
        End If
        Me._certificateTable12 = CType(Me.Tables(Localization.ResourceStrings.GetString(61488)),VendorDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable12) Is Nothing) Then
                Me._certificateTable12.InitVars
            End If
        End If
        Me._certificateSummaryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(405076)),GiftCardUsageDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateSummaryTable) Is Nothing) Then
                Me._certificateSummaryTable.InitVars
            End If
        End If
        Me._certificateDetailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(110590)),GiftCardUsageDetailDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateDetailTable) Is Nothing) Then
                Me._certificateDetailTable.InitVars
            End If
        End If
        Me._keyTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(473984)),PrePaysDataTable)
        If (initTable = true) Then
            If (Not (Me._keyTable2) Is Nothing) Then
                Me._keyTable2.InitColumns
            End If
        End If
        Me._certificateRecordTable = CType(Me.Tables(Localization.ResourceStrings.GetString(80972)),PrePayTransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateRecordTable) Is Nothing) Then
                Me._certificateRecordTable.InitColumns
            End If
        End If
        Me._certificateDataTable4 = CType(Me.Tables(Localization.ResourceStrings.GetString(115046)),PrePaySalesDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateDataTable4) Is Nothing) Then
                Me._certificateDataTable4.InitializeColumnAccessors
            End If
        End If
        Me._recordDataTable = CType(Me.Tables(Localization.ResourceStrings.GetString(54236)),ScreenDataTable)
        If (initTable = true) Then
            If (Not (Me._recordDataTable) Is Nothing) Then
                Me._recordDataTable.InitVars
            End If
        End If
        Me._certificateTable13 = CType(Me.Tables(Localization.ResourceStrings.GetString(54636)),CertificateTable13)
        If (initTable = true) Then
            If (Not (Me._certificateTable13) Is Nothing) Then
                Me._certificateTable13.InitVars
            End If
        End If
        Me._certificateTable14 = CType(Me.Tables(Localization.ResourceStrings.GetString(334648)),BackBarTxnLineDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable14) Is Nothing) Then
                Me._certificateTable14.InitVars
            End If
        End If
        Me._decimalTable = CType(Me.Tables(Localization.ResourceStrings.GetString(455900)),DecimalTable)
        If (initTable = true) Then
            If (Not (Me._decimalTable) Is Nothing) Then
                Me._decimalTable.InitVars
            End If
        End If
        Me._certificateTable15 = CType(Me.Tables(Localization.ResourceStrings.GetString(425582)),LoyaltyPointAdjDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable15) Is Nothing) Then
                Me._certificateTable15.InitColumns
            End If
        End If
        Me._anyContentTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(425116)),EmpServicePriceLevelDataTable)
        If (initTable = true) Then
            If (Not (Me._anyContentTable2) Is Nothing) Then
                Me._anyContentTable2.InitColumns
            End If
        End If
        Me._amountTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(474048)),CommisionDataTable)
        If (initTable = true) Then
            If (Not (Me._amountTable3) Is Nothing) Then
                Me._amountTable3.InitColumns
            End If
        End If
        Me._certDeletionTable = CType(Me.Tables(Localization.ResourceStrings.GetString(68968)),DeletedGiftCertsDataTable)
        If (initTable = true) Then
            If (Not (Me._certDeletionTable) Is Nothing) Then
                Me._certDeletionTable.InitColumns
            End If
        End If
        Me._certificateTable16 = CType(Me.Tables(Localization.ResourceStrings.GetString(994)),ServicePriceLevelDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable16) Is Nothing) Then
                Me._certificateTable16.InitVars
            End If
        End If
        Me._rowChangeTable = CType(Me.Tables(Localization.ResourceStrings.GetString(164462)),CarrierDataTable)
        If (initTable = true) Then
            If (Not (Me._rowChangeTable) Is Nothing) Then
                Me._rowChangeTable.InitVars
            End If
        End If
        Me._certificateTable17 = CType(Me.Tables(Localization.ResourceStrings.GetString(29038)),inetapptDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateTable17) Is Nothing) Then
                Me._certificateTable17.InitColumns
            End If
        End If
        Me._keyValueTable = CType(Me.Tables(Localization.ResourceStrings.GetString(37958)),ClientTypeDataTable)
        If (initTable = true) Then
            If (Not (Me._keyValueTable) Is Nothing) Then
                Me._keyValueTable.BindColumns
            End If
        End If
        Me._tokenTable = CType(Me.Tables(Localization.ResourceStrings.GetString(209022)),TokensDataTable)
        If (initTable = true) Then
            If (Not (Me._tokenTable) Is Nothing) Then
                Me._tokenTable.BindColumns
            End If
        End If
        Me._tokenLineTable = CType(Me.Tables(Localization.ResourceStrings.GetString(555062)),TknLineDataTable)
        If (initTable = true) Then
            If (Not (Me._tokenLineTable) Is Nothing) Then
                Me._tokenLineTable.InitVars
            End If
        End If
        Me._onAccountTable = CType(Me.Tables(Localization.ResourceStrings.GetString(339456)),OnAccountDataTable)
        If (initTable = true) Then
            If (Not (Me._onAccountTable) Is Nothing) Then
                Me._onAccountTable.InitVars
            End If
        End If
        Me._transactionTable = CType(Me.Tables(Localization.ResourceStrings.GetString(168304)),TransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me._transactionTable) Is Nothing) Then
                Me._transactionTable.BindColumns
            End If
        End If
        Me._smsTextTable = CType(Me.Tables(Localization.ResourceStrings.GetString(555080)),SmsTextTable)
        If (initTable = true) Then
            If (Not (Me._smsTextTable) Is Nothing) Then
                Me._smsTextTable.InitVars
            End If
        End If
        Me._serviceGroupTable = CType(Me.Tables(Localization.ResourceStrings.GetString(527010)),ServiceGroupDataTable)
        If (initTable = true) Then
            If (Not (Me._serviceGroupTable) Is Nothing) Then
                Me._serviceGroupTable.InitVars
            End If
        End If
        Me._serviceGroupItemTable = CType(Me.Tables(Localization.ResourceStrings.GetString(424682)),ServiceGroupItemDataTable)
        If (initTable = true) Then
            If (Not (Me._serviceGroupItemTable) Is Nothing) Then
                Me._serviceGroupItemTable.InitVars
            End If
        End If
        Me._invoiceTable = CType(Me.Tables(Localization.ResourceStrings.GetString(119750)),InvoiceDataTable)
        If (initTable = true) Then
            If (Not (Me._invoiceTable) Is Nothing) Then
                Me._invoiceTable.InitPairColumns
            End If
        End If
        Me._retailCategoryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(391640)),RetailCategoryDataTable)
        If (initTable = true) Then
            If (Not (Me._retailCategoryTable) Is Nothing) Then
                Me._retailCategoryTable.InitNameColumns
            End If
        End If
        Me._smsBlastMessageTable = CType(Me.Tables(Localization.ResourceStrings.GetString(134046)),SmsBlastMsgtDataTable)
        If (initTable = true) Then
            If (Not (Me._smsBlastMessageTable) Is Nothing) Then
                Me._smsBlastMessageTable.InitVars
            End If
        End If
        Me._tokenRelation = Me.RelationItems(Localization.ResourceStrings.GetString(461642))
        Me._onAccountRelation = Me.RelationItems(Localization.ResourceStrings.GetString(555098))
        Me._invoiceRelation = Me.RelationItems(Localization.ResourceStrings.GetString(527254))
    End Sub
    
End Class
End Namespace
