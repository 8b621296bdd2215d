Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    Private _ryTable As PrimaryTable
    
    Private _rzTable As LookupDataTable
    
    Private _certificateDataTable As CertificateDataTable
    
    Private _certTable As CertTable
    
    Private _commissionTable As CommissionTable
    
    Private _certificateTable As CertificateTable
    
    Private _valroLixTable As ValroLixTable
    
    Private _certRecordTable As CertRecordTable
    
    Private _certificateTable2 As CertificateTable2
    
    Private _secondaryTable As SecondaryTable
    
    Private _transactionLineTable As TransactionLineTable
    
    Private _certificateTable3 As CertificateTable3
    
    Private _certRecordTable2 As CertRecordTable2
    
    Private _certificateDataTable2 As CertificateDataTable2
    
    Private _certificateTable4 As CertificateTable4
    
    Private _contentTable As ContentTable
    
    Private _certSchemaTable As CertSchemaTable
    
    Private _certificateTable5 As CertificateTable5
    
    Private _keyTable As KeyTable
    
    Private _certTable2 As CertTable2
    
    Private _certTable3 As CertTable3
    
    Private _certificateDataTable3 As CertificateDataTable3
    
    Private _certRecordTable3 As CertRecordTable3
    
    Private _amountTable As AmountTable
    
    Private _anyContentTable As AnyContentTable
    
    Private _valroLixTable2 As ValroLixTable2
    
    Private _certDetailTable As CertDetailTable
    
    Private _certificateTable6 As CertificateTable6
    
    Private _amountTable2 As AmountTable2
    
    Private _pairTable As PairTable
    
    Private _certificateTable7 As CertificateTable7
    
    Private _detailTable As DetailTable
    
    Private _certificateTable8 As CertificateTable8
    
    Private _cashReportTable As CashReportTable
    
    Private _certificateTable9 As CertificateTable9
    
    Private _entryTable As EntryTable
    
    Private _certificateTable10 As CertificateTable10
    
    Private _entryTable2 As EntryTable2
    
    Private _entryTable3 As EntryTable3
    
    Private _appointmentTable As AppointmentTable
    
    Private _certDetailTable2 As CertDetailTable2
    
    Private _itemTable As ItemTable
    
    Private _ledgerTable As LedgerTable
    
    Private _certificateTable11 As CertificateTable11
    
    Private _certificateInfoTable As CertificateInfoTable
    
    Private _certDetailTable3 As CertDetailTable3
    
    Private _certificateTable12 As CertificateTable12
    
    Private _certificateSummaryTable As CertificateSummaryTable
    
    Private _certificateDetailTable As CertificateDetailTable
    
    Private _keyTable2 As KeyTable2
    
    Private _certificateRecordTable As CertificateRecordTable
    
    Private _certificateDataTable4 As CertificateDataTable4
    
    Private _recordDataTable As RecordDataTable
    
    Private _certificateTable13 As CertificateTable13
    
    Private _certificateTable14 As CertificateTable14
    
    Private _decimalTable As DecimalTable
    
    Private _certificateTable15 As CertificateTable15
    
    Private _anyContentTable2 As AnyContentTable2
    
    Private _amountTable3 As AmountTable3
    
    Private _certDeletionTable As CertDeletionTable
    
    Private _certificateTable16 As CertificateTable16
    
    Private _rowChangeTable As RowChangeTable
    
    Private _certificateTable17 As CertificateTable17
    
    Private _keyValueTable As KeyValueTable
    
    Private _tokenTable As CertChangeTable
    
    Private _tokenLineTable As CertificateDataTable5
    
    Private _onAccountTable As CertificateTable18
    
    Private _transactionTable As CertificateTable19
    
    Private _smsTextTable As SmsTextTable
    
    Private _serviceGroupTable As CertificateTable20
    
    Private _serviceGroupItemTable As ItemTable2
    
    Private _invoiceTable As CertPairTable
    
    Private _retailCategoryTable As NameTable
    
    Private _smsBlastMessageTable As CertificateDataTable6
    
    Private _tokenRelation As Global.System.Data.DataRelation
    
    Private _onAccountRelation As Global.System.Data.DataRelation
    
    Private _invoiceRelation As Global.System.Data.DataRelation
    
    Private _schemaMode As Global.System.Data.SchemaSerializationMode
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tokens() As CertChangeTable
        Get
            Return Me._tokenTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TknLine() As CertificateDataTable5
        Get
            Return Me._tokenLineTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OnAccount() As CertificateTable18
        Get
            Return Me._onAccountTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Transactions() As CertificateTable19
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
    Public ReadOnly Property ServiceGroup() As CertificateTable20
        Get
            Return Me._serviceGroupTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ServiceGroupItem() As ItemTable2
        Get
            Return Me._serviceGroupItemTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Invoice() As CertPairTable
        Get
            Return Me._invoiceTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RetailCategory() As NameTable
        Get
            Return Me._retailCategoryTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SmsBlastMsgt() As CertificateDataTable6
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
                Me.Tables.Add(New PrimaryTable(ds.Tables(Localization.ResourceStrings.GetString(38370))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(2200))) Is Nothing) Then
                Me.Tables.Add(New LookupDataTable(ds.Tables(Localization.ResourceStrings.GetString(2200))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(782))) Is Nothing) Then
                Me.Tables.Add(New CertificateDataTable(ds.Tables(Localization.ResourceStrings.GetString(782))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(38604))) Is Nothing) Then
                Me.Tables.Add(New CertTable(ds.Tables(Localization.ResourceStrings.GetString(38604))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(17884))) Is Nothing) Then
                Me.Tables.Add(New CommissionTable(ds.Tables(Localization.ResourceStrings.GetString(17884))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(17904))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable(ds.Tables(Localization.ResourceStrings.GetString(17904))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(2868))) Is Nothing) Then
                Me.Tables.Add(New ValroLixTable(ds.Tables(Localization.ResourceStrings.GetString(2868))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(159612))) Is Nothing) Then
                Me.Tables.Add(New CertRecordTable(ds.Tables(Localization.ResourceStrings.GetString(159612))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(6758))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable2(ds.Tables(Localization.ResourceStrings.GetString(6758))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(177190))) Is Nothing) Then
                Me.Tables.Add(New SecondaryTable(ds.Tables(Localization.ResourceStrings.GetString(177190))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(41088))) Is Nothing) Then
                Me.Tables.Add(New TransactionLineTable(ds.Tables(Localization.ResourceStrings.GetString(41088))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(467784))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable3(ds.Tables(Localization.ResourceStrings.GetString(467784))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(25648))) Is Nothing) Then
                Me.Tables.Add(New CertRecordTable2(ds.Tables(Localization.ResourceStrings.GetString(25648))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(127380))) Is Nothing) Then
                Me.Tables.Add(New CertificateDataTable2(ds.Tables(Localization.ResourceStrings.GetString(127380))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(281880))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable4(ds.Tables(Localization.ResourceStrings.GetString(281880))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(316032))) Is Nothing) Then
                Me.Tables.Add(New ContentTable(ds.Tables(Localization.ResourceStrings.GetString(316032))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(20728))) Is Nothing) Then
                Me.Tables.Add(New CertSchemaTable(ds.Tables(Localization.ResourceStrings.GetString(20728))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(42196))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable5(ds.Tables(Localization.ResourceStrings.GetString(42196))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(168600))) Is Nothing) Then
                Me.Tables.Add(New KeyTable(ds.Tables(Localization.ResourceStrings.GetString(168600))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(44778))) Is Nothing) Then
                Me.Tables.Add(New CertTable2(ds.Tables(Localization.ResourceStrings.GetString(44778))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(41966))) Is Nothing) Then
                Me.Tables.Add(New CertTable3(ds.Tables(Localization.ResourceStrings.GetString(41966))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(209284))) Is Nothing) Then
                Me.Tables.Add(New CertificateDataTable3(ds.Tables(Localization.ResourceStrings.GetString(209284))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(279374))) Is Nothing) Then
                Me.Tables.Add(New CertRecordTable3(ds.Tables(Localization.ResourceStrings.GetString(279374))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(49744))) Is Nothing) Then
                Me.Tables.Add(New AmountTable(ds.Tables(Localization.ResourceStrings.GetString(49744))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(331738))) Is Nothing) Then
                Me.Tables.Add(New AnyContentTable(ds.Tables(Localization.ResourceStrings.GetString(331738))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(16290))) Is Nothing) Then
                Me.Tables.Add(New ValroLixTable2(ds.Tables(Localization.ResourceStrings.GetString(16290))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(516692))) Is Nothing) Then
                Me.Tables.Add(New CertDetailTable(ds.Tables(Localization.ResourceStrings.GetString(516692))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(47066))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable6(ds.Tables(Localization.ResourceStrings.GetString(47066))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(554988))) Is Nothing) Then
                Me.Tables.Add(New AmountTable2(ds.Tables(Localization.ResourceStrings.GetString(554988))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(46344))) Is Nothing) Then
                Me.Tables.Add(New PairTable(ds.Tables(Localization.ResourceStrings.GetString(46344))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(555008))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable7(ds.Tables(Localization.ResourceStrings.GetString(555008))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(47760))) Is Nothing) Then
                Me.Tables.Add(New DetailTable(ds.Tables(Localization.ResourceStrings.GetString(47760))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(49372))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable8(ds.Tables(Localization.ResourceStrings.GetString(49372))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(47850))) Is Nothing) Then
                Me.Tables.Add(New CashReportTable(ds.Tables(Localization.ResourceStrings.GetString(47850))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(340248))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable9(ds.Tables(Localization.ResourceStrings.GetString(340248))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(281784))) Is Nothing) Then
                Me.Tables.Add(New EntryTable(ds.Tables(Localization.ResourceStrings.GetString(281784))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(51696))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable10(ds.Tables(Localization.ResourceStrings.GetString(51696))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(51782))) Is Nothing) Then
                Me.Tables.Add(New EntryTable2(ds.Tables(Localization.ResourceStrings.GetString(51782))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(422618))) Is Nothing) Then
                Me.Tables.Add(New EntryTable3(ds.Tables(Localization.ResourceStrings.GetString(422618))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(442206))) Is Nothing) Then
                Me.Tables.Add(New AppointmentTable(ds.Tables(Localization.ResourceStrings.GetString(442206))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(52382))) Is Nothing) Then
                Me.Tables.Add(New CertDetailTable2(ds.Tables(Localization.ResourceStrings.GetString(52382))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(21406))) Is Nothing) Then
                Me.Tables.Add(New ItemTable(ds.Tables(Localization.ResourceStrings.GetString(21406))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(555038))) Is Nothing) Then
                Me.Tables.Add(New LedgerTable(ds.Tables(Localization.ResourceStrings.GetString(555038))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(459626))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable11(ds.Tables(Localization.ResourceStrings.GetString(459626))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(462732))) Is Nothing) Then
                Me.Tables.Add(New CertificateInfoTable(ds.Tables(Localization.ResourceStrings.GetString(462732))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(470254))) Is Nothing) Then
                Me.Tables.Add(New CertDetailTable3(ds.Tables(Localization.ResourceStrings.GetString(470254))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(61488))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable12(ds.Tables(Localization.ResourceStrings.GetString(61488))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(405076))) Is Nothing) Then
                Me.Tables.Add(New CertificateSummaryTable(ds.Tables(Localization.ResourceStrings.GetString(405076))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(110590))) Is Nothing) Then
                Me.Tables.Add(New CertificateDetailTable(ds.Tables(Localization.ResourceStrings.GetString(110590))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(473984))) Is Nothing) Then
                Me.Tables.Add(New KeyTable2(ds.Tables(Localization.ResourceStrings.GetString(473984))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(80972))) Is Nothing) Then
                Me.Tables.Add(New CertificateRecordTable(ds.Tables(Localization.ResourceStrings.GetString(80972))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(115046))) Is Nothing) Then
                Me.Tables.Add(New CertificateDataTable4(ds.Tables(Localization.ResourceStrings.GetString(115046))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(54236))) Is Nothing) Then
                Me.Tables.Add(New RecordDataTable(ds.Tables(Localization.ResourceStrings.GetString(54236))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(54636))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable13(ds.Tables(Localization.ResourceStrings.GetString(54636))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(334648))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable14(ds.Tables(Localization.ResourceStrings.GetString(334648))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(455900))) Is Nothing) Then
                Me.Tables.Add(New DecimalTable(ds.Tables(Localization.ResourceStrings.GetString(455900))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(425582))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable15(ds.Tables(Localization.ResourceStrings.GetString(425582))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(425116))) Is Nothing) Then
                Me.Tables.Add(New AnyContentTable2(ds.Tables(Localization.ResourceStrings.GetString(425116))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(474048))) Is Nothing) Then
                Me.Tables.Add(New AmountTable3(ds.Tables(Localization.ResourceStrings.GetString(474048))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(68968))) Is Nothing) Then
                Me.Tables.Add(New CertDeletionTable(ds.Tables(Localization.ResourceStrings.GetString(68968))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(994))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable16(ds.Tables(Localization.ResourceStrings.GetString(994))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(164462))) Is Nothing) Then
                Me.Tables.Add(New RowChangeTable(ds.Tables(Localization.ResourceStrings.GetString(164462))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(29038))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable17(ds.Tables(Localization.ResourceStrings.GetString(29038))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(37958))) Is Nothing) Then
                Me.Tables.Add(New KeyValueTable(ds.Tables(Localization.ResourceStrings.GetString(37958))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(209022))) Is Nothing) Then
                Me.Tables.Add(New CertChangeTable(ds.Tables(Localization.ResourceStrings.GetString(209022))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(555062))) Is Nothing) Then
                Me.Tables.Add(New CertificateDataTable5(ds.Tables(Localization.ResourceStrings.GetString(555062))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(339456))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable18(ds.Tables(Localization.ResourceStrings.GetString(339456))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(168304))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable19(ds.Tables(Localization.ResourceStrings.GetString(168304))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(555080))) Is Nothing) Then
                Me.Tables.Add(New SmsTextTable(ds.Tables(Localization.ResourceStrings.GetString(555080))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(527010))) Is Nothing) Then
                Me.Tables.Add(New CertificateTable20(ds.Tables(Localization.ResourceStrings.GetString(527010))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(424682))) Is Nothing) Then
                Me.Tables.Add(New ItemTable2(ds.Tables(Localization.ResourceStrings.GetString(424682))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(119750))) Is Nothing) Then
                Me.Tables.Add(New CertPairTable(ds.Tables(Localization.ResourceStrings.GetString(119750))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(391640))) Is Nothing) Then
                Me.Tables.Add(New NameTable(ds.Tables(Localization.ResourceStrings.GetString(391640))))
            End If
            If (Not (ds.Tables(Localization.ResourceStrings.GetString(134046))) Is Nothing) Then
                Me.Tables.Add(New CertificateDataTable6(ds.Tables(Localization.ResourceStrings.GetString(134046))))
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
        Me._ryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(38370)),PrimaryTable)
        If (initTable = true) Then
            If (Not (Me._ryTable) Is Nothing) Then
                Me._ryTable.InitVars
            End If
        End If
        Me._rzTable = CType(Me.Tables(Localization.ResourceStrings.GetString(2200)),LookupDataTable)
        If (initTable = true) Then
            If (Not (Me._rzTable) Is Nothing) Then
                Me._rzTable.InitVars
            End If
        End If
        Me._certificateDataTable = CType(Me.Tables(Localization.ResourceStrings.GetString(782)),CertificateDataTable)
        If (initTable = true) Then
            If (Not (Me._certificateDataTable) Is Nothing) Then
                Me._certificateDataTable.InitVars
            End If
        End If
        Me._certTable = CType(Me.Tables(Localization.ResourceStrings.GetString(38604)),CertTable)
        If (initTable = true) Then
            If (Not (Me._certTable) Is Nothing) Then
                Me._certTable.InitVars
            End If
        End If
        Me._commissionTable = CType(Me.Tables(Localization.ResourceStrings.GetString(17884)),CommissionTable)
        If (initTable = true) Then
            If (Not (Me._commissionTable) Is Nothing) Then
                Me._commissionTable.InitVars
            End If
        End If
        Me._certificateTable = CType(Me.Tables(Localization.ResourceStrings.GetString(17904)),CertificateTable)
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
        Me._certRecordTable = CType(Me.Tables(Localization.ResourceStrings.GetString(159612)),CertRecordTable)
        If (initTable = true) Then
            If (Not (Me._certRecordTable) Is Nothing) Then
                Me._certRecordTable.InitVars
            End If
        End If
        Me._certificateTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(6758)),CertificateTable2)
        If (initTable = true) Then
            If (Not (Me._certificateTable2) Is Nothing) Then
                Me._certificateTable2.InitClass
            End If
        End If
        Me._secondaryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(177190)),SecondaryTable)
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
        Me._certificateTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(467784)),CertificateTable3)
        If (initTable = true) Then
            If (Not (Me._certificateTable3) Is Nothing) Then
                Me._certificateTable3.InitVars
            End If
        End If
        Me._certRecordTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(25648)),CertRecordTable2)
        If (initTable = true) Then
            If (Not (Me._certRecordTable2) Is Nothing) Then
                Me._certRecordTable2.InitVars
            End If
        End If
        Me._certificateDataTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(127380)),CertificateDataTable2)
        If (initTable = true) Then
            If (Not (Me._certificateDataTable2) Is Nothing) Then
                Me._certificateDataTable2.BindColumns
            End If
        End If
        Me._certificateTable4 = CType(Me.Tables(Localization.ResourceStrings.GetString(281880)),CertificateTable4)
        If (initTable = true) Then
            If (Not (Me._certificateTable4) Is Nothing) Then
                Me._certificateTable4.InitVars
            End If
        End If
        Me._contentTable = CType(Me.Tables(Localization.ResourceStrings.GetString(316032)),ContentTable)
        If (initTable = true) Then
            If (Not (Me._contentTable) Is Nothing) Then
                Me._contentTable.InitVars
            End If
        End If
        Me._certSchemaTable = CType(Me.Tables(Localization.ResourceStrings.GetString(20728)),CertSchemaTable)
        If (initTable = true) Then
            If (Not (Me._certSchemaTable) Is Nothing) Then
                Me._certSchemaTable.InitVars
            End If
        End If
        Me._certificateTable5 = CType(Me.Tables(Localization.ResourceStrings.GetString(42196)),CertificateTable5)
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
        Me._certTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(44778)),CertTable2)
        If (initTable = true) Then
            If (Not (Me._certTable2) Is Nothing) Then
                Me._certTable2.InitVars
            End If
        End If
        Me._certTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(41966)),CertTable3)
        If (initTable = true) Then
            If (Not (Me._certTable3) Is Nothing) Then
                Me._certTable3.InitColumns
            End If
        End If
        Me._certificateDataTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(209284)),CertificateDataTable3)
        If (initTable = true) Then
            If (Not (Me._certificateDataTable3) Is Nothing) Then
                Me._certificateDataTable3.InitColumns
            End If
        End If
        Me._certRecordTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(279374)),CertRecordTable3)
        If (initTable = true) Then
            If (Not (Me._certRecordTable3) Is Nothing) Then
                Me._certRecordTable3.InitVars
            End If
        End If
        Me._amountTable = CType(Me.Tables(Localization.ResourceStrings.GetString(49744)),AmountTable)
        If (initTable = true) Then
            If (Not (Me._amountTable) Is Nothing) Then
                Me._amountTable.InitVars
            End If
        End If
        Me._anyContentTable = CType(Me.Tables(Localization.ResourceStrings.GetString(331738)),AnyContentTable)
        If (initTable = true) Then
            If (Not (Me._anyContentTable) Is Nothing) Then
                Me._anyContentTable.InitCertificateColumns
            End If
        End If
        Me._valroLixTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(16290)),ValroLixTable2)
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
        Me._certificateTable6 = CType(Me.Tables(Localization.ResourceStrings.GetString(47066)),CertificateTable6)
        If (initTable = true) Then
            If (Not (Me._certificateTable6) Is Nothing) Then
                Me._certificateTable6.InitColumns
            End If
        End If
        Me._amountTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(554988)),AmountTable2)
        If (initTable = true) Then
            If (Not (Me._amountTable2) Is Nothing) Then
                Me._amountTable2.InitColumns
            End If
        End If
        Me._pairTable = CType(Me.Tables(Localization.ResourceStrings.GetString(46344)),PairTable)
        If (initTable = true) Then
            If (Not (Me._pairTable) Is Nothing) Then
                Me._pairTable.BindColumns
            End If
        End If
        Me._certificateTable7 = CType(Me.Tables(Localization.ResourceStrings.GetString(555008)),CertificateTable7)
        If (initTable = true) Then
            If (Not (Me._certificateTable7) Is Nothing) Then
                Me._certificateTable7.BindColumns
            End If
        End If
        Me._detailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(47760)),DetailTable)
        If (initTable = true) Then
            If (Not (Me._detailTable) Is Nothing) Then
                Me._detailTable.InitVars
            End If
        End If
        Me._certificateTable8 = CType(Me.Tables(Localization.ResourceStrings.GetString(49372)),CertificateTable8)
        If (initTable = true) Then
            If (Not (Me._certificateTable8) Is Nothing) Then
                Me._certificateTable8.BindColumns
            End If
        End If
        Me._cashReportTable = CType(Me.Tables(Localization.ResourceStrings.GetString(47850)),CashReportTable)
        If (initTable = true) Then
            If (Not (Me._cashReportTable) Is Nothing) Then
                Me._cashReportTable.InitVars
            End If
        End If
        Me._certificateTable9 = CType(Me.Tables(Localization.ResourceStrings.GetString(340248)),CertificateTable9)
        If (initTable = true) Then
            If (Not (Me._certificateTable9) Is Nothing) Then
                Me._certificateTable9.InitVars
            End If
        End If
        Me._entryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(281784)),EntryTable)
        If (initTable = true) Then
            If (Not (Me._entryTable) Is Nothing) Then
                Me._entryTable.InitVars
            End If
        End If
        Me._certificateTable10 = CType(Me.Tables(Localization.ResourceStrings.GetString(51696)),CertificateTable10)
        If (initTable = true) Then
            If (Not (Me._certificateTable10) Is Nothing) Then
                Me._certificateTable10.BindColumns
            End If
        End If
        Me._entryTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(51782)),EntryTable2)
        If (initTable = true) Then
            If (Not (Me._entryTable2) Is Nothing) Then
                Me._entryTable2.BindColumns
            End If
        End If
        Me._entryTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(422618)),EntryTable3)
        If (initTable = true) Then
            If (Not (Me._entryTable3) Is Nothing) Then
                Me._entryTable3.InitVars
            End If
        End If
        Me._appointmentTable = CType(Me.Tables(Localization.ResourceStrings.GetString(442206)),AppointmentTable)
        If (initTable = true) Then
            If (Not (Me._appointmentTable) Is Nothing) Then
                Me._appointmentTable.BindColumns
            End If
        End If
        Me._certDetailTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(52382)),CertDetailTable2)
        If (initTable = true) Then
            If (Not (Me._certDetailTable2) Is Nothing) Then
                Me._certDetailTable2.BindColumns
            End If
        End If
        Me._itemTable = CType(Me.Tables(Localization.ResourceStrings.GetString(21406)),ItemTable)
        If (initTable = true) Then
            If (Not (Me._itemTable) Is Nothing) Then
                Me._itemTable.BindColumns
            End If
        End If
        Me._ledgerTable = CType(Me.Tables(Localization.ResourceStrings.GetString(555038)),LedgerTable)
        If (initTable = true) Then
            If (Not (Me._ledgerTable) Is Nothing) Then
                Me._ledgerTable.BindColumns
            End If
        End If
        Me._certificateTable11 = CType(Me.Tables(Localization.ResourceStrings.GetString(459626)),CertificateTable11)
        If (initTable = true) Then
            If (Not (Me._certificateTable11) Is Nothing) Then
                Me._certificateTable11.InitColumns
            End If
        End If
        Me._certificateInfoTable = CType(Me.Tables(Localization.ResourceStrings.GetString(462732)),CertificateInfoTable)
        If (initTable = true) Then
            If (Not (Me._certificateInfoTable) Is Nothing) Then
                Me._certificateInfoTable.BindColumns
            End If
        End If
        Me._certDetailTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(470254)),CertDetailTable3)
        If (initTable = true) Then
            If (Not (Me._certDetailTable3) Is Nothing) Then
                Me._certDetailTable3.BindColumns
            End If
        End If
        Me._certificateTable12 = CType(Me.Tables(Localization.ResourceStrings.GetString(61488)),CertificateTable12)
        If (initTable = true) Then
            If (Not (Me._certificateTable12) Is Nothing) Then
                Me._certificateTable12.InitVars
            End If
        End If
        Me._certificateSummaryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(405076)),CertificateSummaryTable)
        If (initTable = true) Then
            If (Not (Me._certificateSummaryTable) Is Nothing) Then
                Me._certificateSummaryTable.InitVars
            End If
        End If
        Me._certificateDetailTable = CType(Me.Tables(Localization.ResourceStrings.GetString(110590)),CertificateDetailTable)
        If (initTable = true) Then
            If (Not (Me._certificateDetailTable) Is Nothing) Then
                Me._certificateDetailTable.InitVars
            End If
        End If
        Me._keyTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(473984)),KeyTable2)
        If (initTable = true) Then
            If (Not (Me._keyTable2) Is Nothing) Then
                Me._keyTable2.InitColumns
            End If
        End If
        Me._certificateRecordTable = CType(Me.Tables(Localization.ResourceStrings.GetString(80972)),CertificateRecordTable)
        If (initTable = true) Then
            If (Not (Me._certificateRecordTable) Is Nothing) Then
                Me._certificateRecordTable.InitColumns
            End If
        End If
        Me._certificateDataTable4 = CType(Me.Tables(Localization.ResourceStrings.GetString(115046)),CertificateDataTable4)
        If (initTable = true) Then
            If (Not (Me._certificateDataTable4) Is Nothing) Then
                Me._certificateDataTable4.InitializeColumnAccessors
            End If
        End If
        Me._recordDataTable = CType(Me.Tables(Localization.ResourceStrings.GetString(54236)),RecordDataTable)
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
        Me._certificateTable14 = CType(Me.Tables(Localization.ResourceStrings.GetString(334648)),CertificateTable14)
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
        Me._certificateTable15 = CType(Me.Tables(Localization.ResourceStrings.GetString(425582)),CertificateTable15)
        If (initTable = true) Then
            If (Not (Me._certificateTable15) Is Nothing) Then
                Me._certificateTable15.InitColumns
            End If
        End If
        Me._anyContentTable2 = CType(Me.Tables(Localization.ResourceStrings.GetString(425116)),AnyContentTable2)
        If (initTable = true) Then
            If (Not (Me._anyContentTable2) Is Nothing) Then
                Me._anyContentTable2.InitColumns
            End If
        End If
        Me._amountTable3 = CType(Me.Tables(Localization.ResourceStrings.GetString(474048)),AmountTable3)
        If (initTable = true) Then
            If (Not (Me._amountTable3) Is Nothing) Then
                Me._amountTable3.InitColumns
            End If
        End If
        Me._certDeletionTable = CType(Me.Tables(Localization.ResourceStrings.GetString(68968)),CertDeletionTable)
        If (initTable = true) Then
            If (Not (Me._certDeletionTable) Is Nothing) Then
                Me._certDeletionTable.InitColumns
            End If
        End If
        Me._certificateTable16 = CType(Me.Tables(Localization.ResourceStrings.GetString(994)),CertificateTable16)
        If (initTable = true) Then
            If (Not (Me._certificateTable16) Is Nothing) Then
                Me._certificateTable16.InitVars
            End If
        End If
        Me._rowChangeTable = CType(Me.Tables(Localization.ResourceStrings.GetString(164462)),RowChangeTable)
        If (initTable = true) Then
            If (Not (Me._rowChangeTable) Is Nothing) Then
                Me._rowChangeTable.InitVars
            End If
        End If
        Me._certificateTable17 = CType(Me.Tables(Localization.ResourceStrings.GetString(29038)),CertificateTable17)
        If (initTable = true) Then
            If (Not (Me._certificateTable17) Is Nothing) Then
                Me._certificateTable17.InitColumns
            End If
        End If
        Me._keyValueTable = CType(Me.Tables(Localization.ResourceStrings.GetString(37958)),KeyValueTable)
        If (initTable = true) Then
            If (Not (Me._keyValueTable) Is Nothing) Then
                Me._keyValueTable.BindColumns
            End If
        End If
        Me._tokenTable = CType(Me.Tables(Localization.ResourceStrings.GetString(209022)),CertChangeTable)
        If (initTable = true) Then
            If (Not (Me._tokenTable) Is Nothing) Then
                Me._tokenTable.BindColumns
            End If
        End If
        Me._tokenLineTable = CType(Me.Tables(Localization.ResourceStrings.GetString(555062)),CertificateDataTable5)
        If (initTable = true) Then
            If (Not (Me._tokenLineTable) Is Nothing) Then
                Me._tokenLineTable.InitVars
            End If
        End If
        Me._onAccountTable = CType(Me.Tables(Localization.ResourceStrings.GetString(339456)),CertificateTable18)
        If (initTable = true) Then
            If (Not (Me._onAccountTable) Is Nothing) Then
                Me._onAccountTable.InitVars
            End If
        End If
        Me._transactionTable = CType(Me.Tables(Localization.ResourceStrings.GetString(168304)),CertificateTable19)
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
        Me._serviceGroupTable = CType(Me.Tables(Localization.ResourceStrings.GetString(527010)),CertificateTable20)
        If (initTable = true) Then
            If (Not (Me._serviceGroupTable) Is Nothing) Then
                Me._serviceGroupTable.InitVars
            End If
        End If
        Me._serviceGroupItemTable = CType(Me.Tables(Localization.ResourceStrings.GetString(424682)),ItemTable2)
        If (initTable = true) Then
            If (Not (Me._serviceGroupItemTable) Is Nothing) Then
                Me._serviceGroupItemTable.InitVars
            End If
        End If
        Me._invoiceTable = CType(Me.Tables(Localization.ResourceStrings.GetString(119750)),CertPairTable)
        If (initTable = true) Then
            If (Not (Me._invoiceTable) Is Nothing) Then
                Me._invoiceTable.InitPairColumns
            End If
        End If
        Me._retailCategoryTable = CType(Me.Tables(Localization.ResourceStrings.GetString(391640)),NameTable)
        If (initTable = true) Then
            If (Not (Me._retailCategoryTable) Is Nothing) Then
                Me._retailCategoryTable.InitNameColumns
            End If
        End If
        Me._smsBlastMessageTable = CType(Me.Tables(Localization.ResourceStrings.GetString(134046)),CertificateDataTable6)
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
