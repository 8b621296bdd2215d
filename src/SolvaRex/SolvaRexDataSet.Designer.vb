Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    Private _certQueryTable As CertQueryDataTable
    
    Private _transactionQueryTable As TransactionQueryDataTable
    
    Private _clientTable As ClientDataTable
    
    Private _retailTable As RetailDataTable
    
    Private _employeeTable As EmployeeDataTable
    
    Private _serviceTable As ServiceDataTable
    
    Private _valroLixTable As ValroLixTable
    
    Private _giftCertsTable As GiftCertsDataTable
    
    Private _sysValsTable As SysValsDataTable
    
    Private _clientPixTable As ClientPixDataTable
    
    Private _transactionLineTable As TransactionLineTable
    
    Private _delTxnTable As DelTxnDataTable
    
    Private _emailTable As EmailDataTable
    
    Private _emailRulesTable As EmailRulesDataTable
    
    Private _emailSettingsTable As EmailSettingsDataTable
    
    Private _emailTemplateTable As EmailTemplateDataTable
    
    Private _apptTable As ApptDataTable
    
    Private _apptEmailTable As ApptEmailDataTable
    
    Private _keyTable As KeyTable
    
    Private _empCommisionTable As EmpCommisionDataTable
    
    Private _txnTable As TxnDataTable
    
    Private _printerPrefsTable As PrinterPrefsDataTable
    
    Private _empScheduleTable As EmpScheduleDataTable
    
    Private _cashDrawerTable As CashDrawerDataTable
    
    Private _empWorkScheduleTable As EmpWorkScheduleDataTable
    
    Private _empTimeClockTable As EmpTimeClockDataTable
    
    Private _certDetailTable As CertDetailTable
    
    Private _employeeAppointmentTable As EmployeeAppointmentDataTable
    
    Private _expensesTable As ExpensesDataTable
    
    Private _visitsTable As VisitsDataTable
    
    Private _empAptListingTable As EmpAptListingDataTable
    
    Private _commisionPointsTable As CommisionPointsDataTable
    
    Private _dailySalesTable As DailySalesDataTable
    
    Private _cashDrawerMgtTable As CashDrawerMgtDataTable
    
    Private _eodTable As EODDataTable
    
    Private _emailTextTable As EmailTextDataTable
    
    Private _chartDataTable As ChartDataDataTable
    
    Private _clientReferralTable As ClientReferralDataTable
    
    Private _packagePartTable As PackagePartDataTable
    
    Private _delApptTable As DelApptDataTable
    
    Private _cancelLogTable As CancelLogDataTable
    
    Private _facilityTable As FacilityDataTable
    
    Private _tipsTable As TipsDataTable
    
    Private _poMasterTable As POMasterDataTable
    
    Private _poItemTable As POItemDataTable
    
    Private _ccDataTable As CCDataDataTable
    
    Private _vendorTable As VendorDataTable
    
    Private _giftCardUsageTable As GiftCardUsageDataTable
    
    Private _giftCardUsageDetailTable As GiftCardUsageDetailDataTable
    
    Private _prePaysTable As PrePaysDataTable
    
    Private _prePayTransactionsTable As PrePayTransactionsDataTable
    
    Private _prePaySalesTable As PrePaySalesDataTable
    
    Private _screenTable As ScreenDataTable
    
    Private _certificateTable13 As CertificateTable13
    
    Private _backBarTxnLineTable As BackBarTxnLineDataTable
    
    Private _decimalTable As DecimalTable
    
    Private _loyaltyPointAdjTable As LoyaltyPointAdjDataTable
    
    Private _empServicePriceLevelTable As EmpServicePriceLevelDataTable
    
    Private _commisionTable As CommisionDataTable
    
    Private _deletedGiftCertsTable As DeletedGiftCertsDataTable
    
    Private _servicePriceLevelTable As ServicePriceLevelDataTable
    
    Private _carrierTable As CarrierDataTable
    
    Private _inetapptTable As inetapptDataTable
    
    Private _clientTypeTable As ClientTypeDataTable
    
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
        Me._certQueryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(38370)),CertQueryDataTable)
        If (initTable = true) Then
            If (Not (Me._certQueryTable) Is Nothing) Then
                Me._certQueryTable.InitVars
            End If
        End If
        Me._transactionQueryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(2200)),TransactionQueryDataTable)
        If (initTable = true) Then
            If (Not (Me._transactionQueryTable) Is Nothing) Then
                Me._transactionQueryTable.InitVars
            End If
        End If
        Me._clientTable = CType(Me.Tables(Localization.ResourceStrings.GetString(782)),ClientDataTable)
        If (initTable = true) Then
            If (Not (Me._clientTable) Is Nothing) Then
                Me._clientTable.InitVars
            End If
        End If
        Me._retailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(38604)),RetailDataTable)
        If (initTable = true) Then
            If (Not (Me._retailTable) Is Nothing) Then
                Me._retailTable.InitVars
            End If
        End If
        Me._employeeTable = CType(Me.Tables(Localization.ResourceStrings.GetString(17884)),EmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me._employeeTable) Is Nothing) Then
                Me._employeeTable.InitVars
            End If
        End If
        Me._serviceTable = CType(Me.Tables(Localization.ResourceStrings.GetString(17904)),ServiceDataTable)
        If (initTable = true) Then
            If (Not (Me._serviceTable) Is Nothing) Then
                Me._serviceTable.InitVars
            End If
        End If
        Me._valroLixTable = CType(Me.Tables(Localization.ResourceStrings.GetString(2868)),ValroLixTable)
        If (initTable = true) Then
            If (Not (Me._valroLixTable) Is Nothing) Then
                Me._valroLixTable.BindColumns
            End If
        End If
        Me._giftCertsTable = CType(Me.Tables(Localization.ResourceStrings.GetString(159612)),GiftCertsDataTable)
        If (initTable = true) Then
            If (Not (Me._giftCertsTable) Is Nothing) Then
                Me._giftCertsTable.InitVars
            End If
        End If
        Me._sysValsTable = CType(Me.Tables(Localization.ResourceStrings.GetString(6758)),SysValsDataTable)
        If (initTable = true) Then
            If (Not (Me._sysValsTable) Is Nothing) Then
                Me._sysValsTable.InitClass
            End If
        End If
        Me._clientPixTable = CType(Me.Tables(Localization.ResourceStrings.GetString(177190)),ClientPixDataTable)
        If (initTable = true) Then
            If (Not (Me._clientPixTable) Is Nothing) Then
                Me._clientPixTable.InitVars
            End If
        End If
        Me._transactionLineTable = CType(Me.Tables(Localization.ResourceStrings.GetString(41088)),TransactionLineTable)
        If (initTable = true) Then
            If (Not (Me._transactionLineTable) Is Nothing) Then
                Me._transactionLineTable.InitVars
            End If
        End If
        Me._delTxnTable = CType(Me.Tables(Localization.ResourceStrings.GetString(467784)),DelTxnDataTable)
        If (initTable = true) Then
            If (Not (Me._delTxnTable) Is Nothing) Then
                Me._delTxnTable.InitVars
            End If
        End If
        Me._emailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(25648)),EmailDataTable)
        If (initTable = true) Then
            If (Not (Me._emailTable) Is Nothing) Then
                Me._emailTable.InitVars
            End If
        End If
        Me._emailRulesTable = CType(Me.Tables(Localization.ResourceStrings.GetString(127380)),EmailRulesDataTable)
        If (initTable = true) Then
            If (Not (Me._emailRulesTable) Is Nothing) Then
                Me._emailRulesTable.BindColumns
            End If
        End If
        Me._emailSettingsTable = CType(Me.Tables(Localization.ResourceStrings.GetString(281880)),EmailSettingsDataTable)
        If (initTable = true) Then
            If (Not (Me._emailSettingsTable) Is Nothing) Then
                Me._emailSettingsTable.InitVars
            End If
        End If
        Me._emailTemplateTable = CType(Me.Tables(Localization.ResourceStrings.GetString(316032)),EmailTemplateDataTable)
        If (initTable = true) Then
            If (Not (Me._emailTemplateTable) Is Nothing) Then
                Me._emailTemplateTable.InitVars
            End If
        End If
        Me._apptTable = CType(Me.Tables(Localization.ResourceStrings.GetString(20728)),ApptDataTable)
        If (initTable = true) Then
            If (Not (Me._apptTable) Is Nothing) Then
                Me._apptTable.InitVars
            End If
        End If
        Me._apptEmailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(42196)),ApptEmailDataTable)
        If (initTable = true) Then
            If (Not (Me._apptEmailTable) Is Nothing) Then
                Me._apptEmailTable.InitVars
            End If
        End If
        Me._keyTable = CType(Me.Tables(Localization.ResourceStrings.GetString(168600)),KeyTable)
        If (initTable = true) Then
            If (Not (Me._keyTable) Is Nothing) Then
                Me._keyTable.BindColumns
            End If
        End If
        Me._empCommisionTable = CType(Me.Tables(Localization.ResourceStrings.GetString(44778)),EmpCommisionDataTable)
        If (initTable = true) Then
            If (Not (Me._empCommisionTable) Is Nothing) Then
                Me._empCommisionTable.InitVars
            End If
        End If
        Me._txnTable = CType(Me.Tables(Localization.ResourceStrings.GetString(41966)),TxnDataTable)
        If (initTable = true) Then
            If (Not (Me._txnTable) Is Nothing) Then
                Me._txnTable.InitColumns
            End If
        End If
        Me._printerPrefsTable = CType(Me.Tables(Localization.ResourceStrings.GetString(209284)),PrinterPrefsDataTable)
        If (initTable = true) Then
            If (Not (Me._printerPrefsTable) Is Nothing) Then
                Me._printerPrefsTable.InitColumns
            End If
        End If
        Me._empScheduleTable = CType(Me.Tables(Localization.ResourceStrings.GetString(279374)),EmpScheduleDataTable)
        If (initTable = true) Then
            If (Not (Me._empScheduleTable) Is Nothing) Then
                Me._empScheduleTable.InitVars
            End If
        End If
        Me._cashDrawerTable = CType(Me.Tables(Localization.ResourceStrings.GetString(49744)),CashDrawerDataTable)
        If (initTable = true) Then
            If (Not (Me._cashDrawerTable) Is Nothing) Then
                Me._cashDrawerTable.InitVars
            End If
        End If
        Me._empWorkScheduleTable = CType(Me.Tables(Localization.ResourceStrings.GetString(331738)),EmpWorkScheduleDataTable)
        If (initTable = true) Then
            If (Not (Me._empWorkScheduleTable) Is Nothing) Then
                Me._empWorkScheduleTable.InitCertificateColumns
            End If
        End If
        Me._empTimeClockTable = CType(Me.Tables(Localization.ResourceStrings.GetString(16290)),EmpTimeClockDataTable)
        If (initTable = true) Then
            If (Not (Me._empTimeClockTable) Is Nothing) Then
                Me._empTimeClockTable.InitColumns
            End If
        End If
        Me._certDetailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(516692)),CertDetailTable)
        If (initTable = true) Then
            If (Not (Me._certDetailTable) Is Nothing) Then
                Me._certDetailTable.InitColumns
            End If
        End If
        Me._employeeAppointmentTable = CType(Me.Tables(Localization.ResourceStrings.GetString(47066)),EmployeeAppointmentDataTable)
        If (initTable = true) Then
            If (Not (Me._employeeAppointmentTable) Is Nothing) Then
                Me._employeeAppointmentTable.InitColumns
            End If
        End If
        Me._expensesTable = CType(Me.Tables(Localization.ResourceStrings.GetString(554988)),ExpensesDataTable)
        If (initTable = true) Then
            If (Not (Me._expensesTable) Is Nothing) Then
                Me._expensesTable.InitColumns
            End If
        End If
        Me._visitsTable = CType(Me.Tables(Localization.ResourceStrings.GetString(46344)),VisitsDataTable)
        If (initTable = true) Then
            If (Not (Me._visitsTable) Is Nothing) Then
                Me._visitsTable.BindColumns
            End If
        End If
        Me._empAptListingTable = CType(Me.Tables(Localization.ResourceStrings.GetString(555008)),EmpAptListingDataTable)
        If (initTable = true) Then
            If (Not (Me._empAptListingTable) Is Nothing) Then
                Me._empAptListingTable.BindColumns
            End If
        End If
        Me._commisionPointsTable = CType(Me.Tables(Localization.ResourceStrings.GetString(47760)),CommisionPointsDataTable)
        If (initTable = true) Then
            If (Not (Me._commisionPointsTable) Is Nothing) Then
                Me._commisionPointsTable.InitVars
            End If
        End If
        Me._dailySalesTable = CType(Me.Tables(Localization.ResourceStrings.GetString(49372)),DailySalesDataTable)
        If (initTable = true) Then
            If (Not (Me._dailySalesTable) Is Nothing) Then
                Me._dailySalesTable.BindColumns
            End If
        End If
        Me._cashDrawerMgtTable = CType(Me.Tables(Localization.ResourceStrings.GetString(47850)),CashDrawerMgtDataTable)
        If (initTable = true) Then
            If (Not (Me._cashDrawerMgtTable) Is Nothing) Then
                Me._cashDrawerMgtTable.InitVars
            End If
        End If
        Me._eodTable = CType(Me.Tables(Localization.ResourceStrings.GetString(340248)),EODDataTable)
        If (initTable = true) Then
            If (Not (Me._eodTable) Is Nothing) Then
                Me._eodTable.InitVars
            End If
        End If
        Me._emailTextTable = CType(Me.Tables(Localization.ResourceStrings.GetString(281784)),EmailTextDataTable)
        If (initTable = true) Then
            If (Not (Me._emailTextTable) Is Nothing) Then
                Me._emailTextTable.InitVars
            End If
        End If
        Me._chartDataTable = CType(Me.Tables(Localization.ResourceStrings.GetString(51696)),ChartDataDataTable)
        If (initTable = true) Then
            If (Not (Me._chartDataTable) Is Nothing) Then
                Me._chartDataTable.BindColumns
            End If
        End If
        Me._clientReferralTable = CType(Me.Tables(Localization.ResourceStrings.GetString(51782)),ClientReferralDataTable)
        If (initTable = true) Then
            If (Not (Me._clientReferralTable) Is Nothing) Then
                Me._clientReferralTable.BindColumns
            End If
        End If
        Me._packagePartTable = CType(Me.Tables(Localization.ResourceStrings.GetString(422618)),PackagePartDataTable)
        If (initTable = true) Then
            If (Not (Me._packagePartTable) Is Nothing) Then
                Me._packagePartTable.InitVars
            End If
        End If
        Me._delApptTable = CType(Me.Tables(Localization.ResourceStrings.GetString(442206)),DelApptDataTable)
        If (initTable = true) Then
            If (Not (Me._delApptTable) Is Nothing) Then
                Me._delApptTable.BindColumns
            End If
        End If
        Me._cancelLogTable = CType(Me.Tables(Localization.ResourceStrings.GetString(52382)),CancelLogDataTable)
        If (initTable = true) Then
            If (Not (Me._cancelLogTable) Is Nothing) Then
                Me._cancelLogTable.BindColumns
            End If
        End If
        Me._facilityTable = CType(Me.Tables(Localization.ResourceStrings.GetString(21406)),FacilityDataTable)
        If (initTable = true) Then
            If (Not (Me._facilityTable) Is Nothing) Then
                Me._facilityTable.BindColumns
            End If
        End If
        Me._tipsTable = CType(Me.Tables(Localization.ResourceStrings.GetString(555038)),TipsDataTable)
        If (initTable = true) Then
            If (Not (Me._tipsTable) Is Nothing) Then
                Me._tipsTable.BindColumns
            End If
        End If
        Me._poMasterTable = CType(Me.Tables(Localization.ResourceStrings.GetString(459626)),POMasterDataTable)
        If (initTable = true) Then
            If (Not (Me._poMasterTable) Is Nothing) Then
                Me._poMasterTable.InitColumns
            End If
        End If
        Me._poItemTable = CType(Me.Tables(Localization.ResourceStrings.GetString(462732)),POItemDataTable)
        If (initTable = true) Then
            If (Not (Me._poItemTable) Is Nothing) Then
                Me._poItemTable.BindColumns
            End If
        End If
        Me._ccDataTable = CType(Me.Tables(Localization.ResourceStrings.GetString(470254)),CCDataDataTable)
        If (initTable = true) Then
            If (Not (Me._ccDataTable) Is Nothing) Then
                Me._ccDataTable.BindColumns
            End If
        End If
        Me._vendorTable = CType(Me.Tables(Localization.ResourceStrings.GetString(61488)),VendorDataTable)
        If (initTable = true) Then
            If (Not (Me._vendorTable) Is Nothing) Then
                Me._vendorTable.InitVars
            End If
        End If
        Me._giftCardUsageTable = CType(Me.Tables(Localization.ResourceStrings.GetString(405076)),GiftCardUsageDataTable)
        If (initTable = true) Then
            If (Not (Me._giftCardUsageTable) Is Nothing) Then
                Me._giftCardUsageTable.InitVars
            End If
        End If
        Me._giftCardUsageDetailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(110590)),GiftCardUsageDetailDataTable)
        If (initTable = true) Then
            If (Not (Me._giftCardUsageDetailTable) Is Nothing) Then
                Me._giftCardUsageDetailTable.InitVars
            End If
        End If
        Me._prePaysTable = CType(Me.Tables(Localization.ResourceStrings.GetString(473984)),PrePaysDataTable)
        If (initTable = true) Then
            If (Not (Me._prePaysTable) Is Nothing) Then
                Me._prePaysTable.InitColumns
            End If
        End If
        Me._prePayTransactionsTable = CType(Me.Tables(Localization.ResourceStrings.GetString(80972)),PrePayTransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me._prePayTransactionsTable) Is Nothing) Then
                Me._prePayTransactionsTable.InitColumns
            End If
        End If
        Me._prePaySalesTable = CType(Me.Tables(Localization.ResourceStrings.GetString(115046)),PrePaySalesDataTable)
        If (initTable = true) Then
            If (Not (Me._prePaySalesTable) Is Nothing) Then
                Me._prePaySalesTable.InitializeColumnAccessors
            End If
        End If
        Me._screenTable = CType(Me.Tables(Localization.ResourceStrings.GetString(54236)),ScreenDataTable)
        If (initTable = true) Then
            If (Not (Me._screenTable) Is Nothing) Then
                Me._screenTable.InitVars
            End If
        End If
        Me._certificateTable13 = CType(Me.Tables(Localization.ResourceStrings.GetString(54636)),CertificateTable13)
        If (initTable = true) Then
            If (Not (Me._certificateTable13) Is Nothing) Then
                Me._certificateTable13.InitVars
            End If
        End If
        Me._backBarTxnLineTable = CType(Me.Tables(Localization.ResourceStrings.GetString(334648)),BackBarTxnLineDataTable)
        If (initTable = true) Then
            If (Not (Me._backBarTxnLineTable) Is Nothing) Then
                Me._backBarTxnLineTable.InitVars
            End If
        End If
        Me._decimalTable = CType(Me.Tables(Localization.ResourceStrings.GetString(455900)),DecimalTable)
        If (initTable = true) Then
            If (Not (Me._decimalTable) Is Nothing) Then
                Me._decimalTable.InitVars
            End If
        End If
        Me._loyaltyPointAdjTable = CType(Me.Tables(Localization.ResourceStrings.GetString(425582)),LoyaltyPointAdjDataTable)
        If (initTable = true) Then
            If (Not (Me._loyaltyPointAdjTable) Is Nothing) Then
                Me._loyaltyPointAdjTable.InitColumns
            End If
        End If
        Me._empServicePriceLevelTable = CType(Me.Tables(Localization.ResourceStrings.GetString(425116)),EmpServicePriceLevelDataTable)
        If (initTable = true) Then
            If (Not (Me._empServicePriceLevelTable) Is Nothing) Then
                Me._empServicePriceLevelTable.InitColumns
            End If
        End If
        Me._commisionTable = CType(Me.Tables(Localization.ResourceStrings.GetString(474048)),CommisionDataTable)
        If (initTable = true) Then
            If (Not (Me._commisionTable) Is Nothing) Then
                Me._commisionTable.InitColumns
            End If
        End If
        Me._deletedGiftCertsTable = CType(Me.Tables(Localization.ResourceStrings.GetString(68968)),DeletedGiftCertsDataTable)
        If (initTable = true) Then
            If (Not (Me._deletedGiftCertsTable) Is Nothing) Then
                Me._deletedGiftCertsTable.InitColumns
            End If
        End If
        Me._servicePriceLevelTable = CType(Me.Tables(Localization.ResourceStrings.GetString(994)),ServicePriceLevelDataTable)
        If (initTable = true) Then
            If (Not (Me._servicePriceLevelTable) Is Nothing) Then
                Me._servicePriceLevelTable.InitVars
            End If
        End If
        Me._carrierTable = CType(Me.Tables(Localization.ResourceStrings.GetString(164462)),CarrierDataTable)
        If (initTable = true) Then
            If (Not (Me._carrierTable) Is Nothing) Then
                Me._carrierTable.InitVars
            End If
        End If
        Me._inetapptTable = CType(Me.Tables(Localization.ResourceStrings.GetString(29038)),inetapptDataTable)
        If (initTable = true) Then
            If (Not (Me._inetapptTable) Is Nothing) Then
                Me._inetapptTable.InitColumns
            End If
        End If
        Me._clientTypeTable = CType(Me.Tables(Localization.ResourceStrings.GetString(37958)),ClientTypeDataTable)
        If (initTable = true) Then
            If (Not (Me._clientTypeTable) Is Nothing) Then
                Me._clientTypeTable.BindColumns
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
