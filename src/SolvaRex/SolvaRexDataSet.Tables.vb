Namespace SolvaRex
Partial Public Class SolvaRexDataSet

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "SolvaRexDataSet"
        Me._certQueryTable = New CertQueryDataTable()
        MyBase.Tables.Add(Me._certQueryTable)
        Me._transactionQueryTable = New TransactionQueryDataTable()
        MyBase.Tables.Add(Me._transactionQueryTable)
        Me._clientTable = New ClientDataTable()
        MyBase.Tables.Add(Me._clientTable)
        Me._retailTable = New RetailDataTable()
        MyBase.Tables.Add(Me._retailTable)
        Me._employeeTable = New EmployeeDataTable()
        MyBase.Tables.Add(Me._employeeTable)
        Me._serviceTable = New ServiceDataTable()
        MyBase.Tables.Add(Me._serviceTable)
        Me._giftCertsTable = New GiftCertsDataTable()
        MyBase.Tables.Add(Me._giftCertsTable)
        Me._sysValsTable = New SysValsDataTable()
        MyBase.Tables.Add(Me._sysValsTable)
        Me._clientPixTable = New ClientPixDataTable()
        MyBase.Tables.Add(Me._clientPixTable)
        Me._transactionLineTable = New TransactionLineTable()
        MyBase.Tables.Add(Me._transactionLineTable)
        Me._delTxnTable = New DelTxnDataTable()
        MyBase.Tables.Add(Me._delTxnTable)
        Me._emailTable = New EmailDataTable()
        MyBase.Tables.Add(Me._emailTable)
        Me._emailRulesTable = New EmailRulesDataTable()
        MyBase.Tables.Add(Me._emailRulesTable)
        Me._emailSettingsTable = New EmailSettingsDataTable()
        MyBase.Tables.Add(Me._emailSettingsTable)
        Me._emailTemplateTable = New EmailTemplateDataTable()
        MyBase.Tables.Add(Me._emailTemplateTable)
        Me._apptTable = New ApptDataTable()
        MyBase.Tables.Add(Me._apptTable)
        Me._apptEmailTable = New ApptEmailDataTable()
        MyBase.Tables.Add(Me._apptEmailTable)
        Me._empCommisionTable = New EmpCommisionDataTable()
        MyBase.Tables.Add(Me._empCommisionTable)
        Me._txnTable = New TxnDataTable()
        MyBase.Tables.Add(Me._txnTable)
        Me._printerPrefsTable = New PrinterPrefsDataTable()
        MyBase.Tables.Add(Me._printerPrefsTable)
        Me._empScheduleTable = New EmpScheduleDataTable()
        MyBase.Tables.Add(Me._empScheduleTable)
        Me._cashDrawerTable = New CashDrawerDataTable()
        MyBase.Tables.Add(Me._cashDrawerTable)
        Me._empWorkScheduleTable = New EmpWorkScheduleDataTable()
        MyBase.Tables.Add(Me._empWorkScheduleTable)
        Me._empTimeClockTable = New EmpTimeClockDataTable()
        MyBase.Tables.Add(Me._empTimeClockTable)
        Me._employeeAppointmentTable = New EmployeeAppointmentDataTable()
        MyBase.Tables.Add(Me._employeeAppointmentTable)
        Me._expensesTable = New ExpensesDataTable()
        MyBase.Tables.Add(Me._expensesTable)
        Me._visitsTable = New VisitsDataTable()
        MyBase.Tables.Add(Me._visitsTable)
        Me._empAptListingTable = New EmpAptListingDataTable()
        MyBase.Tables.Add(Me._empAptListingTable)
        Me._commisionPointsTable = New CommisionPointsDataTable()
        MyBase.Tables.Add(Me._commisionPointsTable)
        Me._dailySalesTable = New DailySalesDataTable()
        MyBase.Tables.Add(Me._dailySalesTable)
        Me._cashDrawerMgtTable = New CashDrawerMgtDataTable()
        MyBase.Tables.Add(Me._cashDrawerMgtTable)
        Me._eodTable = New EODDataTable()
        MyBase.Tables.Add(Me._eodTable)
        Me._emailTextTable = New EmailTextDataTable()
        MyBase.Tables.Add(Me._emailTextTable)
        Me._chartDataTable = New ChartDataDataTable()
        MyBase.Tables.Add(Me._chartDataTable)
        Me._clientReferralTable = New ClientReferralDataTable()
        MyBase.Tables.Add(Me._clientReferralTable)
        Me._packagePartTable = New PackagePartDataTable()
        MyBase.Tables.Add(Me._packagePartTable)
        Me._delApptTable = New DelApptDataTable()
        MyBase.Tables.Add(Me._delApptTable)
        Me._cancelLogTable = New CancelLogDataTable()
        MyBase.Tables.Add(Me._cancelLogTable)
        Me._facilityTable = New FacilityDataTable()
        MyBase.Tables.Add(Me._facilityTable)
        Me._tipsTable = New TipsDataTable()
        MyBase.Tables.Add(Me._tipsTable)
        Me._poMasterTable = New POMasterDataTable()
        MyBase.Tables.Add(Me._poMasterTable)
        Me._poItemTable = New POItemDataTable()
        MyBase.Tables.Add(Me._poItemTable)
        Me._ccDataTable = New CCDataDataTable()
        MyBase.Tables.Add(Me._ccDataTable)
        Me._vendorTable = New VendorDataTable()
        MyBase.Tables.Add(Me._vendorTable)
        Me._giftCardUsageTable = New GiftCardUsageDataTable()
        MyBase.Tables.Add(Me._giftCardUsageTable)
        Me._giftCardUsageDetailTable = New GiftCardUsageDetailDataTable()
        MyBase.Tables.Add(Me._giftCardUsageDetailTable)
        Me._prePaysTable = New PrePaysDataTable()
        MyBase.Tables.Add(Me._prePaysTable)
        Me._prePayTransactionsTable = New PrePayTransactionsDataTable()
        MyBase.Tables.Add(Me._prePayTransactionsTable)
        Me._prePaySalesTable = New PrePaySalesDataTable()
        MyBase.Tables.Add(Me._prePaySalesTable)
        Me._screenTable = New ScreenDataTable()
        MyBase.Tables.Add(Me._screenTable)
        Me._backBarTxnLineTable = New BackBarTxnLineDataTable()
        MyBase.Tables.Add(Me._backBarTxnLineTable)
        Me._loyaltyPointAdjTable = New LoyaltyPointAdjDataTable()
        MyBase.Tables.Add(Me._loyaltyPointAdjTable)
        Me._empServicePriceLevelTable = New EmpServicePriceLevelDataTable()
        MyBase.Tables.Add(Me._empServicePriceLevelTable)
        Me._commisionTable = New CommisionDataTable()
        MyBase.Tables.Add(Me._commisionTable)
        Me._deletedGiftCertsTable = New DeletedGiftCertsDataTable()
        MyBase.Tables.Add(Me._deletedGiftCertsTable)
        Me._servicePriceLevelTable = New ServicePriceLevelDataTable()
        MyBase.Tables.Add(Me._servicePriceLevelTable)
        Me._carrierTable = New CarrierDataTable()
        MyBase.Tables.Add(Me._carrierTable)
        Me._inetapptTable = New inetapptDataTable()
        MyBase.Tables.Add(Me._inetapptTable)
        Me._clientTypeTable = New ClientTypeDataTable()
        MyBase.Tables.Add(Me._clientTypeTable)
        Me._tokenTable = New TokensDataTable()
        MyBase.Tables.Add(Me._tokenTable)
        Me._tokenLineTable = New TknLineDataTable()
        MyBase.Tables.Add(Me._tokenLineTable)
        Me._onAccountTable = New OnAccountDataTable()
        MyBase.Tables.Add(Me._onAccountTable)
        Me._transactionTable = New TransactionsDataTable()
        MyBase.Tables.Add(Me._transactionTable)
        Me._smsTextTable = New SmsTextTable()
        MyBase.Tables.Add(Me._smsTextTable)
        Me._serviceGroupTable = New ServiceGroupDataTable()
        MyBase.Tables.Add(Me._serviceGroupTable)
        Me._serviceGroupItemTable = New ServiceGroupItemDataTable()
        MyBase.Tables.Add(Me._serviceGroupItemTable)
        Me._invoiceTable = New InvoiceDataTable()
        MyBase.Tables.Add(Me._invoiceTable)
        Me._retailCategoryTable = New RetailCategoryDataTable()
        MyBase.Tables.Add(Me._retailCategoryTable)
        Me._smsBlastMessageTable = New SmsBlastMsgtDataTable()
        MyBase.Tables.Add(Me._smsBlastMessageTable)
        Me.Relations.Add(New Global.System.Data.DataRelation("POMaster_POItem", Me._poMasterTable.Columns("PO_ID"), Me._poItemTable.Columns("PO_ID"), False))
        Me.Relations.Add(New Global.System.Data.DataRelation("FK_ServiceGroupItem_ServiceGroup", Me._serviceGroupTable.Columns("Group_ID"), Me._serviceGroupItemTable.Columns("Group_ID"), False))
    End Sub

    Public ReadOnly Property CertQuery() As CertQueryDataTable
        Get
            Return Me._certQueryTable
        End Get
    End Property

    Public ReadOnly Property TransactionQuery() As TransactionQueryDataTable
        Get
            Return Me._transactionQueryTable
        End Get
    End Property

    Public ReadOnly Property Client() As ClientDataTable
        Get
            Return Me._clientTable
        End Get
    End Property

    Public ReadOnly Property Retail() As RetailDataTable
        Get
            Return Me._retailTable
        End Get
    End Property

    Public ReadOnly Property Employee() As EmployeeDataTable
        Get
            Return Me._employeeTable
        End Get
    End Property

    Public ReadOnly Property Service() As ServiceDataTable
        Get
            Return Me._serviceTable
        End Get
    End Property

    Public ReadOnly Property GiftCerts() As GiftCertsDataTable
        Get
            Return Me._giftCertsTable
        End Get
    End Property

    Public ReadOnly Property SysVals() As SysValsDataTable
        Get
            Return Me._sysValsTable
        End Get
    End Property

    Public ReadOnly Property ClientPix() As ClientPixDataTable
        Get
            Return Me._clientPixTable
        End Get
    End Property

    Public ReadOnly Property TxnLine() As TransactionLineTable
        Get
            Return Me._transactionLineTable
        End Get
    End Property

    Public ReadOnly Property DelTxn() As DelTxnDataTable
        Get
            Return Me._delTxnTable
        End Get
    End Property

    Public ReadOnly Property Email() As EmailDataTable
        Get
            Return Me._emailTable
        End Get
    End Property

    Public ReadOnly Property EmailRules() As EmailRulesDataTable
        Get
            Return Me._emailRulesTable
        End Get
    End Property

    Public ReadOnly Property EmailSettings() As EmailSettingsDataTable
        Get
            Return Me._emailSettingsTable
        End Get
    End Property

    Public ReadOnly Property EmailTemplate() As EmailTemplateDataTable
        Get
            Return Me._emailTemplateTable
        End Get
    End Property

    Public ReadOnly Property Appt() As ApptDataTable
        Get
            Return Me._apptTable
        End Get
    End Property

    Public ReadOnly Property ApptEmail() As ApptEmailDataTable
        Get
            Return Me._apptEmailTable
        End Get
    End Property

    Public ReadOnly Property EmpCommision() As EmpCommisionDataTable
        Get
            Return Me._empCommisionTable
        End Get
    End Property

    Public ReadOnly Property Txn() As TxnDataTable
        Get
            Return Me._txnTable
        End Get
    End Property

    Public ReadOnly Property PrinterPrefs() As PrinterPrefsDataTable
        Get
            Return Me._printerPrefsTable
        End Get
    End Property

    Public ReadOnly Property EmpSchedule() As EmpScheduleDataTable
        Get
            Return Me._empScheduleTable
        End Get
    End Property

    Public ReadOnly Property CashDrawer() As CashDrawerDataTable
        Get
            Return Me._cashDrawerTable
        End Get
    End Property

    Public ReadOnly Property EmpWorkSchedule() As EmpWorkScheduleDataTable
        Get
            Return Me._empWorkScheduleTable
        End Get
    End Property

    Public ReadOnly Property EmpTimeClock() As EmpTimeClockDataTable
        Get
            Return Me._empTimeClockTable
        End Get
    End Property

    Public ReadOnly Property EmployeeAppointment() As EmployeeAppointmentDataTable
        Get
            Return Me._employeeAppointmentTable
        End Get
    End Property

    Public ReadOnly Property Expenses() As ExpensesDataTable
        Get
            Return Me._expensesTable
        End Get
    End Property

    Public ReadOnly Property Visits() As VisitsDataTable
        Get
            Return Me._visitsTable
        End Get
    End Property

    Public ReadOnly Property EmpAptListing() As EmpAptListingDataTable
        Get
            Return Me._empAptListingTable
        End Get
    End Property

    Public ReadOnly Property CommisionPoints() As CommisionPointsDataTable
        Get
            Return Me._commisionPointsTable
        End Get
    End Property

    Public ReadOnly Property DailySales() As DailySalesDataTable
        Get
            Return Me._dailySalesTable
        End Get
    End Property

    Public ReadOnly Property CashDrawerMgt() As CashDrawerMgtDataTable
        Get
            Return Me._cashDrawerMgtTable
        End Get
    End Property

    Public ReadOnly Property EOD() As EODDataTable
        Get
            Return Me._eodTable
        End Get
    End Property

    Public ReadOnly Property EmailText() As EmailTextDataTable
        Get
            Return Me._emailTextTable
        End Get
    End Property

    Public ReadOnly Property ChartData() As ChartDataDataTable
        Get
            Return Me._chartDataTable
        End Get
    End Property

    Public ReadOnly Property ClientReferral() As ClientReferralDataTable
        Get
            Return Me._clientReferralTable
        End Get
    End Property

    Public ReadOnly Property PackagePart() As PackagePartDataTable
        Get
            Return Me._packagePartTable
        End Get
    End Property

    Public ReadOnly Property DelAppt() As DelApptDataTable
        Get
            Return Me._delApptTable
        End Get
    End Property

    Public ReadOnly Property CancelLog() As CancelLogDataTable
        Get
            Return Me._cancelLogTable
        End Get
    End Property

    Public ReadOnly Property Facility() As FacilityDataTable
        Get
            Return Me._facilityTable
        End Get
    End Property

    Public ReadOnly Property Tips() As TipsDataTable
        Get
            Return Me._tipsTable
        End Get
    End Property

    Public ReadOnly Property PO() As POMasterDataTable
        Get
            Return Me._poMasterTable
        End Get
    End Property

    Public ReadOnly Property POItem() As POItemDataTable
        Get
            Return Me._poItemTable
        End Get
    End Property

    Public ReadOnly Property CCData() As CCDataDataTable
        Get
            Return Me._ccDataTable
        End Get
    End Property

    Public ReadOnly Property Vendor() As VendorDataTable
        Get
            Return Me._vendorTable
        End Get
    End Property

    Public ReadOnly Property GiftCardUsage() As GiftCardUsageDataTable
        Get
            Return Me._giftCardUsageTable
        End Get
    End Property

    Public ReadOnly Property GiftCardUsageDetail() As GiftCardUsageDetailDataTable
        Get
            Return Me._giftCardUsageDetailTable
        End Get
    End Property

    Public ReadOnly Property PrePays() As PrePaysDataTable
        Get
            Return Me._prePaysTable
        End Get
    End Property

    Public ReadOnly Property PrePayTransactions() As PrePayTransactionsDataTable
        Get
            Return Me._prePayTransactionsTable
        End Get
    End Property

    Public ReadOnly Property PrePaySales() As PrePaySalesDataTable
        Get
            Return Me._prePaySalesTable
        End Get
    End Property

    Public ReadOnly Property Screen() As ScreenDataTable
        Get
            Return Me._screenTable
        End Get
    End Property

    Public ReadOnly Property BackBarTxnLine() As BackBarTxnLineDataTable
        Get
            Return Me._backBarTxnLineTable
        End Get
    End Property

    Public ReadOnly Property LoyaltyPointAdj() As LoyaltyPointAdjDataTable
        Get
            Return Me._loyaltyPointAdjTable
        End Get
    End Property

    Public ReadOnly Property EmpServicePriceLevel() As EmpServicePriceLevelDataTable
        Get
            Return Me._empServicePriceLevelTable
        End Get
    End Property

    Public ReadOnly Property Commision() As CommisionDataTable
        Get
            Return Me._commisionTable
        End Get
    End Property

    Public ReadOnly Property DeletedGiftCerts() As DeletedGiftCertsDataTable
        Get
            Return Me._deletedGiftCertsTable
        End Get
    End Property

    Public ReadOnly Property ServicePriceLevel() As ServicePriceLevelDataTable
        Get
            Return Me._servicePriceLevelTable
        End Get
    End Property

    Public ReadOnly Property Carrier() As CarrierDataTable
        Get
            Return Me._carrierTable
        End Get
    End Property

    Public ReadOnly Property inetappt() As inetapptDataTable
        Get
            Return Me._inetapptTable
        End Get
    End Property

    Public ReadOnly Property ClientType() As ClientTypeDataTable
        Get
            Return Me._clientTypeTable
        End Get
    End Property

    Public Delegate Sub ClientRowChangeEventHandler(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub CertificateRowChangeEventHandler2(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub CertificateRowChangeEventHandler3(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub CertificateRowChangeEventHandler7(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub TknLineRowChangeEventHandler(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub OnAccountRowChangeEventHandler(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub EODRowChangeEventHandler(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub RetailRowChangeEventHandler(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub EmployeeRowChangeEventHandler(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub TransactionLineRowChangeEventHandler(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub KeyRowChangeEventHandler(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)
    Public Delegate Sub ClientTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As Global.System.Data.DataRowChangeEventArgs)

    Public Class ApptEmailRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class CashDrawerMgtRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class inetapptRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class TknLineRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class EmailRulesRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class KeyRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ClientTypeRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class SysValsRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class TransactionLineRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ClientRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class EmployeeRowChangeEvent
        Inherits Global.System.Data.DataRowChangeEventArgs

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class SecondaryRelation
        Inherits Global.System.Data.DataColumn
    End Class


    ''' <summary>Adds each (name, type) pair that the table does not hold yet; the typed tables call it for their plain-named columns.</summary>
    Friend Shared Sub AddColumns(ByVal table As Global.System.Data.DataTable, ByVal ParamArray columns() As Object)
        For i As Integer = 0 To columns.Length - 2 Step 2
            If Not table.Columns.Contains(CStr(columns(i))) Then table.Columns.Add(CStr(columns(i)), CType(columns(i + 1), Global.System.Type))
        Next
    End Sub

    ''' <summary>A column that the database numbers itself: new rows get -1, -2, ... until the database's number is read back.</summary>
    Friend Shared Sub SetIdentity(ByVal column As Global.System.Data.DataColumn)
        column.AutoIncrement = True
        column.AutoIncrementSeed = -1
        column.AutoIncrementStep = -1
    End Sub

    ''' <summary>What every typed table written here shares: Count, Item, and rows of type TRow (so Select returns TRow arrays).</summary>
    Public MustInherit Class TypedTable(Of TRow As Global.System.Data.DataRow)
        Inherits Global.System.Data.TypedTableBase(Of TRow)

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
            Get
                Return CType(Me.Rows(index), TRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return CType(Global.System.Activator.CreateInstance(GetType(TRow), Global.System.Reflection.BindingFlags.Instance Or Global.System.Reflection.BindingFlags.NonPublic Or Global.System.Reflection.BindingFlags.Public, Nothing, New Object() {builder}, Nothing), Global.System.Data.DataRow)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return CType(Global.System.Activator.CreateInstance(Me.GetType()), Global.System.Data.DataTable)
        End Function
    End Class

    Partial Public Class CertQueryDataTable
        Inherits TypedTable(Of CertQueryRow)

        Public Sub New()
            Me.TableName = "CertQuery"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Amount", GetType(Decimal), "Balance", GetType(Decimal), "CardNumber", GetType(String), "CertID", GetType(String), "Client_ID", GetType(Integer), "Clientname", GetType(String), "CreateDate", GetType(Date), "Description", GetType(String), "ExpirationDate", GetType(Date), "Expr1", GetType(String), "Expr2", GetType(String), "FirstName", GetType(String), "Fname", GetType(String), "LastName", GetType(String), "Lname", GetType(String), "Notes", GetType(String), "OrigAmount", GetType(Decimal), "OrigQty", GetType(Integer), "PrePaidQty", GetType(Integer), "Purchase", GetType(Decimal), "Redeemed", GetType(Decimal), "Service_ID", GetType(Integer), "TransNum", GetType(String))
        End Sub

        Public Overloads Sub AddCertQueryRow(ByVal row As CertQueryRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewCertQueryRow() As CertQueryRow
            Return CType(Me.NewRow(), CertQueryRow)
        End Function

    End Class

    Partial Public Class CertQueryRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property Balance() As Decimal
            Get
                Return CType(Me("Balance"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Balance") = value
            End Set
        End Property

        Public Property CardNumber() As String
            Get
                Return CType(Me("CardNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("CardNumber") = value
            End Set
        End Property

        Public Property CertID() As String
            Get
                Return CType(Me("CertID"), String)
            End Get
            Set(ByVal value As String)
                Me("CertID") = value
            End Set
        End Property

        Public Property Clientname() As String
            Get
                Return CType(Me("Clientname"), String)
            End Get
            Set(ByVal value As String)
                Me("Clientname") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property ExpirationDate() As Date
            Get
                Return CType(Me("ExpirationDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ExpirationDate") = value
            End Set
        End Property

        Public Property Notes() As String
            Get
                Return CType(Me("Notes"), String)
            End Get
            Set(ByVal value As String)
                Me("Notes") = value
            End Set
        End Property

        Public Property OrigAmount() As Decimal
            Get
                Return CType(Me("OrigAmount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("OrigAmount") = value
            End Set
        End Property

        Public Property OrigQty() As Integer
            Get
                Return CType(Me("OrigQty"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OrigQty") = value
            End Set
        End Property

        Public Property PrePaidQty() As Integer
            Get
                Return CType(Me("PrePaidQty"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PrePaidQty") = value
            End Set
        End Property

        Public Property Redeemed() As Decimal
            Get
                Return CType(Me("Redeemed"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Redeemed") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull("Description")
        End Function

    End Class

    Partial Public Class TransactionQueryDataTable
        Inherits TypedTable(Of TransactionQueryRow)

        Public Sub New()
            Me.TableName = "TransactionQuery"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Balance", GetType(Decimal), "Description", GetType(String), "IDAddress", GetType(Integer), "IDMember", GetType(Integer), "IDX", GetType(Integer), "PrePaidQty", GetType(Integer), "Purchase", GetType(Decimal), "Redeemed", GetType(Decimal), "SaleDate", GetType(Date), "TxnDate", GetType(Date), "certid", GetType(String), "datetime", GetType(Date), "id", GetType(Integer))
            SetIdentity(Me.Columns("id"))
        End Sub

    End Class

    Partial Public Class TransactionQueryRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Balance() As Decimal
            Get
                Return CType(Me("Balance"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Balance") = value
            End Set
        End Property

        Public Property PrePaidQty() As Integer
            Get
                Return CType(Me("PrePaidQty"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PrePaidQty") = value
            End Set
        End Property

        Public Property Purchase() As Decimal
            Get
                Return CType(Me("Purchase"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Purchase") = value
            End Set
        End Property

        Public Property Redeemed() As Decimal
            Get
                Return CType(Me("Redeemed"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Redeemed") = value
            End Set
        End Property

    End Class

    Partial Public Class ClientDataTable
        Public Sub New()
            Me.TableName = "Client"
            Me.AddPlainColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub AddPlainColumns()
            AddColumns(Me, "AREACODE1", GetType(String), "AREACODE2", GetType(String), "AREACODE3", GetType(String), "Active", GetType(Boolean), "Address", GetType(String), "Address1", GetType(String), "Address2", GetType(String), "AllowText", GetType(Boolean), "ApptDate", GetType(Date), "ApptTime", GetType(Date), "Appt_ID", GetType(Integer), "Area1", GetType(String), "Area2", GetType(String), "Area3", GetType(String), "BirthDate", GetType(Date), "Bphone", GetType(String), "CellPhone", GetType(String), "Checked", GetType(Boolean), "City", GetType(String), "ClientType", GetType(String), "Client_Active", GetType(Boolean), "Client_ID", GetType(Integer), "Client_Name", GetType(String), "Client_Status", GetType(String), "Client_Type", GetType(Integer), "Comments", GetType(String), "DOB", GetType(Date), "DateCreated", GetType(Date), "EditDate", GetType(Date), "Email", GetType(String), "Email1", GetType(String), "EmpID", GetType(String), "EmpName", GetType(String), "Emp_ID", GetType(Integer), "FacebookID", GetType(Integer), "Fax", GetType(String), "FirstInDate", GetType(Date), "FirstName", GetType(String), "Firstin", GetType(Date), "Fname", GetType(String), "FullName", GetType(String), "FuturePhone", GetType(String), "FuturePhoneAc", GetType(String), "HPhone", GetType(String), "HPhoneCountryCode", GetType(String), "HasPortal", GetType(Boolean), "HomePhone", GetType(String), "Id", GetType(Integer), "Inactive", GetType(Boolean), "Initials", GetType(String), "InvClient", GetType(Boolean), "IsAccount", GetType(Integer), "IsExcluded", GetType(Boolean), "IsOptedOut", GetType(Boolean), "LastInDate", GetType(Date), "LastName", GetType(String), "Lastin", GetType(Date), "Lname", GetType(String), "Loyalty", GetType(String), "Loyalty_Master", GetType(String), "Min_Disc", GetType(Integer), "Mobile", GetType(String), "Name", GetType(String), "PReference", GetType(String), "ParentID", GetType(Integer), "PastPhone", GetType(String), "PastPhoneAc", GetType(String), "Phone", GetType(String), "Phone1", GetType(String), "Phone2", GetType(String), "Phone3", GetType(String), "Phone5", GetType(String), "PointBalance", GetType(Decimal), "Promo_Disc", GetType(String), "Refer_ID", GetType(String), "ReferredName", GetType(String), "Reg_Discount", GetType(Integer), "SMS", GetType(String), "Salon_Client_ID", GetType(Integer), "SendMail", GetType(Integer), "SpecialRemarks", GetType(String), "State", GetType(String), "Suffix", GetType(String), "TotalRetail", GetType(Decimal), "TotalService", GetType(Decimal), "TotalVisits", GetType(Decimal), "UseSMS", GetType(Boolean), "WorkPhone", GetType(String), "WorkPhoneAc", GetType(Date), "WorkphonePre", GetType(String), "WorkphonePreAc", GetType(String), "Zip", GetType(String), "client_email", GetType(String), "clientid", GetType(Integer), "code", GetType(String), "dpDOB", GetType(Date), "hide", GetType(Boolean), "notes", GetType(String))
            ' A new client takes the next number after those loaded (the client file reads the database's own key back).
            Me.Columns("Client_ID").AutoIncrement = True
            ' The key comes first, as in the table: the on-account screen reads the chosen client as column 0.
            Me.Columns("Client_ID").SetOrdinal(0)
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ClientRow
            Get
                Return CType(Me.Rows(index), ClientRow)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientDataTable()
        End Function

        Public Overloads Sub AddCertificateRow(ByVal row As ClientRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Sub AddClientRow(ByVal row As ClientRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewClientRow() As ClientRow
            Return CType(Me.NewRow(), ClientRow)
        End Function

    End Class

    Partial Public Class ClientRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Address() As String
            Get
                Return CType(Me("Address"), String)
            End Get
            Set(ByVal value As String)
                Me("Address") = value
            End Set
        End Property

        Public Property ApptDate() As Date
            Get
                Return CType(Me("ApptDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ApptDate") = value
            End Set
        End Property

        Public Property Appt_ID() As Integer
            Get
                Return CType(Me("Appt_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Appt_ID") = value
            End Set
        End Property

        Public Property Area1() As String
            Get
                Return CType(Me("Area1"), String)
            End Get
            Set(ByVal value As String)
                Me("Area1") = value
            End Set
        End Property

        Public Property Area2() As String
            Get
                Return CType(Me("Area2"), String)
            End Get
            Set(ByVal value As String)
                Me("Area2") = value
            End Set
        End Property

        Public Property Area3() As String
            Get
                Return CType(Me("Area3"), String)
            End Get
            Set(ByVal value As String)
                Me("Area3") = value
            End Set
        End Property

        Public Property Checked() As Boolean
            Get
                Return CType(Me("Checked"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Checked") = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me("City"), String)
            End Get
            Set(ByVal value As String)
                Me("City") = value
            End Set
        End Property

        Public Property ClientType() As String
            Get
                Return CType(Me("ClientType"), String)
            End Get
            Set(ByVal value As String)
                Me("ClientType") = value
            End Set
        End Property

        Public Function IsClientTypeNull() As Boolean
            Return Me.IsNull("ClientType")
        End Function

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property DOB() As Date
            Get
                Return CType(Me("DOB"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DOB") = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set(ByVal value As String)
                Me("Email") = value
            End Set
        End Property

        Public Property EmpName() As String
            Get
                Return CType(Me("EmpName"), String)
            End Get
            Set(ByVal value As String)
                Me("EmpName") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property FirstName() As String
            Get
                Return CType(Me("FirstName"), String)
            End Get
            Set(ByVal value As String)
                Me("FirstName") = value
            End Set
        End Property

        Public Property Firstin() As Date
            Get
                Return CType(Me("Firstin"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Firstin") = value
            End Set
        End Property

        Public Property Fname() As String
            Get
                Return CType(Me("Fname"), String)
            End Get
            Set(ByVal value As String)
                Me("Fname") = value
            End Set
        End Property

        Public Property FullName() As String
            Get
                Return CType(Me("FullName"), String)
            End Get
            Set(ByVal value As String)
                Me("FullName") = value
            End Set
        End Property

        Public Property IsAccount() As Integer
            Get
                Return CType(Me("IsAccount"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IsAccount") = value
            End Set
        End Property

        Public Property IsExcluded() As Boolean
            Get
                Return CType(Me("IsExcluded"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsExcluded") = value
            End Set
        End Property

        Public Property IsOptedOut() As Boolean
            Get
                Return CType(Me("IsOptedOut"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsOptedOut") = value
            End Set
        End Property

        Public Property Lastin() As Date
            Get
                Return CType(Me("Lastin"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Lastin") = value
            End Set
        End Property

        Public Property Lname() As String
            Get
                Return CType(Me("Lname"), String)
            End Get
            Set(ByVal value As String)
                Me("Lname") = value
            End Set
        End Property

        Public Property Loyalty() As String
            Get
                Return CType(Me("Loyalty"), String)
            End Get
            Set(ByVal value As String)
                Me("Loyalty") = value
            End Set
        End Property

        Public Property ParentID() As Integer
            Get
                Return CType(Me("ParentID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ParentID") = value
            End Set
        End Property

        Public Property Phone1() As String
            Get
                Return CType(Me("Phone1"), String)
            End Get
            Set(ByVal value As String)
                Me("Phone1") = value
            End Set
        End Property

        Public Property Phone2() As String
            Get
                Return CType(Me("Phone2"), String)
            End Get
            Set(ByVal value As String)
                Me("Phone2") = value
            End Set
        End Property

        Public Property Phone3() As String
            Get
                Return CType(Me("Phone3"), String)
            End Get
            Set(ByVal value As String)
                Me("Phone3") = value
            End Set
        End Property

        Public Property PointBalance() As Decimal
            Get
                Return CType(Me("PointBalance"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PointBalance") = value
            End Set
        End Property

        Public Property ReferredName() As String
            Get
                Return CType(Me("ReferredName"), String)
            End Get
            Set(ByVal value As String)
                Me("ReferredName") = value
            End Set
        End Property

        Public Property SMS() As String
            Get
                Return CType(Me("SMS"), String)
            End Get
            Set(ByVal value As String)
                Me("SMS") = value
            End Set
        End Property

        Public Property Salon_Client_ID() As Integer
            Get
                Return CType(Me("Salon_Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Salon_Client_ID") = value
            End Set
        End Property

        Public Property State() As String
            Get
                Return CType(Me("State"), String)
            End Get
            Set(ByVal value As String)
                Me("State") = value
            End Set
        End Property

        Public Property TotalRetail() As Decimal
            Get
                Return CType(Me("TotalRetail"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TotalRetail") = value
            End Set
        End Property

        Public Property TotalService() As Decimal
            Get
                Return CType(Me("TotalService"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TotalService") = value
            End Set
        End Property

        Public Property TotalVisits() As Decimal
            Get
                Return CType(Me("TotalVisits"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TotalVisits") = value
            End Set
        End Property

        Public Property UseSMS() As Boolean
            Get
                Return CType(Me("UseSMS"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UseSMS") = value
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return CType(Me("Zip"), String)
            End Get
            Set(ByVal value As String)
                Me("Zip") = value
            End Set
        End Property

        Public Property notes() As String
            Get
                Return CType(Me("notes"), String)
            End Get
            Set(ByVal value As String)
                Me("notes") = value
            End Set
        End Property

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull("Address")
        End Function

        Public Function IsApptDateNull() As Boolean
            Return Me.IsNull("ApptDate")
        End Function

        Public Function IsAppt_IDNull() As Boolean
            Return Me.IsNull("Appt_ID")
        End Function

        Public Function IsArea1Null() As Boolean
            Return Me.IsNull("Area1")
        End Function

        Public Function IsArea2Null() As Boolean
            Return Me.IsNull("Area2")
        End Function

        Public Function IsArea3Null() As Boolean
            Return Me.IsNull("Area3")
        End Function

        Public Function IsCheckedNull() As Boolean
            Return Me.IsNull("Checked")
        End Function

        Public Function IsCityNull() As Boolean
            Return Me.IsNull("City")
        End Function

        Public Function IsDOBNull() As Boolean
            Return Me.IsNull("DOB")
        End Function

        Public Function IsEmailNull() As Boolean
            Return Me.IsNull("Email")
        End Function

        Public Function IsEmp_IDNull() As Boolean
            Return Me.IsNull("Emp_ID")
        End Function

        Public Function IsFirstinNull() As Boolean
            Return Me.IsNull("Firstin")
        End Function

        Public Function IsFnameNull() As Boolean
            Return Me.IsNull("Fname")
        End Function

        Public Function IsLastinNull() As Boolean
            Return Me.IsNull("Lastin")
        End Function

        Public Function IsLnameNull() As Boolean
            Return Me.IsNull("Lname")
        End Function

        Public Function IsLoyaltyNull() As Boolean
            Return Me.IsNull("Loyalty")
        End Function

        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull("ParentID")
        End Function

        Public Function IsPhone1Null() As Boolean
            Return Me.IsNull("Phone1")
        End Function

        Public Function IsPhone2Null() As Boolean
            Return Me.IsNull("Phone2")
        End Function

        Public Function IsPhone3Null() As Boolean
            Return Me.IsNull("Phone3")
        End Function

        Public Function IsReferredNameNull() As Boolean
            Return Me.IsNull("ReferredName")
        End Function

        Public Function IsStateNull() As Boolean
            Return Me.IsNull("State")
        End Function

        Public Function IsZipNull() As Boolean
            Return Me.IsNull("Zip")
        End Function

    End Class

    Partial Public Class RetailDataTable
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Abr", GetType(String), "Backbar", GetType(Boolean), "Backbar_Amount", GetType(Decimal), "Category_UID", GetType(Integer), "Checked", GetType(String), "Cost", GetType(Decimal), "CreateDate", GetType(Date), "CreateEmpID", GetType(String), "CurrentStock", GetType(String), "Departments", GetType(String), "Description", GetType(String), "Employees_ID", GetType(String), "Expr1", GetType(String), "Expr2", GetType(String), "Expr3", GetType(String), "FIxedPriceFlag", GetType(String), "Id", GetType(Integer), "Inactive", GetType(Boolean), "Item", GetType(String), "Item_Num", GetType(String), "MFG", GetType(String), "ManageStock", GetType(Boolean), "Markup", GetType(Decimal), "Max", GetType(Decimal), "Min", GetType(Decimal), "Notes", GetType(String), "Part_Number", GetType(String), "Price", GetType(Decimal), "Price2", GetType(Decimal), "QtySold", GetType(Integer), "QtyonHand", GetType(Integer), "ReOrder", GetType(Integer), "Retail", GetType(String), "RetailCategory", GetType(String), "RetailCategory_UID", GetType(Integer), "RetailID", GetType(Integer), "Retail_Amt_Per_Unit", GetType(Decimal), "Retail_ID", GetType(Integer), "Retail_Manf_Code", GetType(String), "Retail_Notes", GetType(String), "Retail_Units_Per_Backbar", GetType(Integer), "Retail_Vendor_Num", GetType(String), "Size", GetType(Decimal), "Stock", GetType(String), "Taxable", GetType(Boolean), "ToPrint", GetType(Integer), "Vendor", GetType(String), "Vendor_ID", GetType(Integer), "Vendor_UID", GetType(Integer), "Visible", GetType(Boolean), "WholesaleCost", GetType(Decimal), "donotsell", GetType(Boolean), "mCost", GetType(Decimal))
            SetIdentity(Me.Columns("Retail_ID"))
        End Sub

        Private Sub InitClass()
            Me.InitVars()
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RetailDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RetailRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RetailRow)
        End Function

        Public Overloads Sub AddCertRow(ByVal row As RetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Sub AddRetailRow(ByVal row As RetailRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewCertRow() As RetailRow
            Return CType(Me.NewRow(), RetailRow)
        End Function

        Public Function NewRetailRow() As RetailRow
            Return CType(Me.NewRow(), RetailRow)
        End Function

    End Class

    Partial Public Class RetailRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Backbar() As Boolean
            Get
                Return CType(Me("Backbar"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Backbar") = value
            End Set
        End Property

        Public Property Checked() As String
            Get
                Return CType(Me("Checked"), String)
            End Get
            Set(ByVal value As String)
                Me("Checked") = value
            End Set
        End Property

        Public Property Cost() As Decimal
            Get
                Return CType(Me("Cost"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Cost") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property FIxedPriceFlag() As String
            Get
                Return CType(Me("FIxedPriceFlag"), String)
            End Get
            Set(ByVal value As String)
                Me("FIxedPriceFlag") = value
            End Set
        End Property

        Public Property MFG() As String
            Get
                Return CType(Me("MFG"), String)
            End Get
            Set(ByVal value As String)
                Me("MFG") = value
            End Set
        End Property

        Public Property Max() As Decimal
            Get
                Return CType(Me("Max"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Max") = value
            End Set
        End Property

        Public Property Part_Number() As String
            Get
                Return CType(Me("Part_Number"), String)
            End Get
            Set(ByVal value As String)
                Me("Part_Number") = value
            End Set
        End Property

        Public Property QtyonHand() As Integer
            Get
                Return CType(Me("QtyonHand"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("QtyonHand") = value
            End Set
        End Property

        Public Property RetailCategory() As String
            Get
                Return CType(Me("RetailCategory"), String)
            End Get
            Set(ByVal value As String)
                Me("RetailCategory") = value
            End Set
        End Property

        Public Property RetailCategory_UID() As Integer
            Get
                Return CType(Me("RetailCategory_UID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RetailCategory_UID") = value
            End Set
        End Property

        Public Property Retail_ID() As Integer
            Get
                Return CType(Me("Retail_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Retail_ID") = value
            End Set
        End Property

        Public Property Taxable() As Boolean
            Get
                Return CType(Me("Taxable"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Taxable") = value
            End Set
        End Property

        Public Property ToPrint() As Integer
            Get
                Return CType(Me("ToPrint"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ToPrint") = value
            End Set
        End Property

        Public Property Vendor() As String
            Get
                Return CType(Me("Vendor"), String)
            End Get
            Set(ByVal value As String)
                Me("Vendor") = value
            End Set
        End Property

        Public Property Vendor_ID() As Integer
            Get
                Return CType(Me("Vendor_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Vendor_ID") = value
            End Set
        End Property

        Public Property WholesaleCost() As Decimal
            Get
                Return CType(Me("WholesaleCost"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("WholesaleCost") = value
            End Set
        End Property

        Public Property donotsell() As Boolean
            Get
                Return CType(Me("donotsell"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("donotsell") = value
            End Set
        End Property

        Public Function IsCostNull() As Boolean
            Return Me.IsNull("Cost")
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull("Description")
        End Function

        Public Function IsMFGNull() As Boolean
            Return Me.IsNull("MFG")
        End Function

        Public Function IsManageStockNull() As Boolean
            Return Me.IsNull("ManageStock")
        End Function

        Public Function IsPart_NumberNull() As Boolean
            Return Me.IsNull("Part_Number")
        End Function

        Public Function IsQtyonHandNull() As Boolean
            Return Me.IsNull("QtyonHand")
        End Function

        Public Function IsToPrintNull() As Boolean
            Return Me.IsNull("ToPrint")
        End Function

        Public Function IsVendorNull() As Boolean
            Return Me.IsNull("Vendor")
        End Function

        Public Function IsVisibleNull() As Boolean
            Return Me.IsNull("Visible")
        End Function

    End Class

    Partial Public Class EmployeeDataTable
        Public Sub New()
            Me.TableName = "Employee"
            Me.AddPlainColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub AddPlainColumns()
            AddColumns(Me, "Account", GetType(Decimal), "Active", GetType(Boolean), "Addr_1", GetType(String), "AllowSch", GetType(Boolean), "ApptColor", GetType(Integer), "Attendance", GetType(String), "BoothRental", GetType(Decimal), "BoothRenter", GetType(Boolean), "Cell", GetType(Decimal), "CellPhone", GetType(String), "Class", GetType(String), "Deleted", GetType(Boolean), "DeviceLibrary", GetType(String), "DeviceName", GetType(String), "DispOrder", GetType(String), "Email", GetType(String), "EmpCode", GetType(String), "EmpFullName", GetType(String), "EmpID", GetType(Integer), "EmpName", GetType(String), "EmpNumber", GetType(Decimal), "Emp_ID", GetType(Integer), "Employee", GetType(String), "Enddate", GetType(String), "FirstNAme", GetType(String), "Frequent", GetType(Integer), "FullName", GetType(String), "GroupMem", GetType(String), "Hidden", GetType(Boolean), "HideFromApptScreen", GetType(String), "HomePhone", GetType(String), "Hrly_Wage", GetType(Integer), "ID", GetType(Integer), "Inactive", GetType(Boolean), "InactiveDate", GetType(Date), "LastName", GetType(String), "Lic_Num", GetType(String), "MiscDeduct", GetType(Decimal), "Name", GetType(String), "NickName", GetType(String), "Notes", GetType(String), "Password", GetType(String), "Phone", GetType(String), "PricingLevel", GetType(Integer), "REAPET", GetType(String), "RecId", GetType(Integer), "RefIndex", GetType(Integer), "RetCommType", GetType(Integer), "RtlCommPct1", GetType(Decimal), "RtlCommPct2", GetType(Decimal), "RtlCommPct3", GetType(Decimal), "RtlCommPct4", GetType(Decimal), "RtlCommPct5", GetType(Decimal), "RtlCommScale1", GetType(Decimal), "RtlCommScale2", GetType(Decimal), "RtlCommScale3", GetType(Decimal), "RtlCommScale4", GetType(Decimal), "RtlCommScale5", GetType(Decimal), "SchEmail", GetType(String), "SendSch", GetType(Boolean), "Software", GetType(Boolean), "SrvCommPct1", GetType(Decimal), "SrvCommPct2", GetType(Decimal), "SrvCommPct3", GetType(Decimal), "SrvCommPct4", GetType(Decimal), "SrvCommPct5", GetType(Decimal), "SrvCommScale1", GetType(Decimal), "SrvCommScale2", GetType(Decimal), "SrvCommScale3", GetType(Decimal), "SrvCommScale4", GetType(Decimal), "SrvCommScale5", GetType(Decimal), "SrvCommType", GetType(Integer), "StartDate", GetType(Date), "TimeEntry", GetType(Date), "Tip", GetType(Boolean), "Type", GetType(Integer), "Voidtxn", GetType(Boolean), "date_hired", GetType(Boolean), "emp_active", GetType(String), "sLoginCode", GetType(String), "show", GetType(Boolean), "text", GetType(String))
            SetIdentity(Me.Columns("Emp_ID"))
        End Sub

        Public Overloads Sub AddEmployeeRow(ByVal row As EmployeeRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewEmployeeRow() As EmployeeRow
            Return CType(Me.NewRow(), EmployeeRow)
        End Function

    End Class

    Partial Public Class EmployeeRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property BoothRental() As Decimal
            Get
                Return CType(Me("BoothRental"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("BoothRental") = value
            End Set
        End Property

        Public Property BoothRenter() As Boolean
            Get
                Return CType(Me("BoothRenter"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("BoothRenter") = value
            End Set
        End Property

        Public Property DispOrder() As String
            Get
                Return CType(Me("DispOrder"), String)
            End Get
            Set(ByVal value As String)
                Me("DispOrder") = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set(ByVal value As String)
                Me("Email") = value
            End Set
        End Property

        Public Property EmpCode() As String
            Get
                Return CType(Me("EmpCode"), String)
            End Get
            Set(ByVal value As String)
                Me("EmpCode") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property HomePhone() As String
            Get
                Return CType(Me("HomePhone"), String)
            End Get
            Set(ByVal value As String)
                Me("HomePhone") = value
            End Set
        End Property

        Public Property Inactive() As Boolean
            Get
                Return CType(Me("Inactive"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Inactive") = value
            End Set
        End Property

        Public Property MiscDeduct() As Decimal
            Get
                Return CType(Me("MiscDeduct"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("MiscDeduct") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property PricingLevel() As Integer
            Get
                Return CType(Me("PricingLevel"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PricingLevel") = value
            End Set
        End Property

        Public Property RefIndex() As Integer
            Get
                Return CType(Me("RefIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RefIndex") = value
            End Set
        End Property

        Public Property RetCommType() As Integer
            Get
                Return CType(Me("RetCommType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RetCommType") = value
            End Set
        End Property

        Public Property RtlCommPct1() As Decimal
            Get
                Return CType(Me("RtlCommPct1"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommPct1") = value
            End Set
        End Property

        Public Property RtlCommPct2() As Decimal
            Get
                Return CType(Me("RtlCommPct2"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommPct2") = value
            End Set
        End Property

        Public Property RtlCommPct3() As Decimal
            Get
                Return CType(Me("RtlCommPct3"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommPct3") = value
            End Set
        End Property

        Public Property RtlCommPct4() As Decimal
            Get
                Return CType(Me("RtlCommPct4"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommPct4") = value
            End Set
        End Property

        Public Property RtlCommPct5() As Decimal
            Get
                Return CType(Me("RtlCommPct5"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommPct5") = value
            End Set
        End Property

        Public Property RtlCommScale1() As Decimal
            Get
                Return CType(Me("RtlCommScale1"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommScale1") = value
            End Set
        End Property

        Public Property RtlCommScale2() As Decimal
            Get
                Return CType(Me("RtlCommScale2"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommScale2") = value
            End Set
        End Property

        Public Property RtlCommScale3() As Decimal
            Get
                Return CType(Me("RtlCommScale3"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommScale3") = value
            End Set
        End Property

        Public Property RtlCommScale4() As Decimal
            Get
                Return CType(Me("RtlCommScale4"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommScale4") = value
            End Set
        End Property

        Public Property RtlCommScale5() As Decimal
            Get
                Return CType(Me("RtlCommScale5"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RtlCommScale5") = value
            End Set
        End Property

        Public Property SendSch() As Boolean
            Get
                Return CType(Me("SendSch"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SendSch") = value
            End Set
        End Property

        Public Property SrvCommPct1() As Decimal
            Get
                Return CType(Me("SrvCommPct1"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommPct1") = value
            End Set
        End Property

        Public Property SrvCommPct2() As Decimal
            Get
                Return CType(Me("SrvCommPct2"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommPct2") = value
            End Set
        End Property

        Public Property SrvCommPct3() As Decimal
            Get
                Return CType(Me("SrvCommPct3"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommPct3") = value
            End Set
        End Property

        Public Property SrvCommPct4() As Decimal
            Get
                Return CType(Me("SrvCommPct4"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommPct4") = value
            End Set
        End Property

        Public Property SrvCommPct5() As Decimal
            Get
                Return CType(Me("SrvCommPct5"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommPct5") = value
            End Set
        End Property

        Public Property SrvCommScale1() As Decimal
            Get
                Return CType(Me("SrvCommScale1"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommScale1") = value
            End Set
        End Property

        Public Property SrvCommScale2() As Decimal
            Get
                Return CType(Me("SrvCommScale2"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommScale2") = value
            End Set
        End Property

        Public Property SrvCommScale3() As Decimal
            Get
                Return CType(Me("SrvCommScale3"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommScale3") = value
            End Set
        End Property

        Public Property SrvCommScale4() As Decimal
            Get
                Return CType(Me("SrvCommScale4"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommScale4") = value
            End Set
        End Property

        Public Property SrvCommScale5() As Decimal
            Get
                Return CType(Me("SrvCommScale5"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SrvCommScale5") = value
            End Set
        End Property

        Public Property SrvCommType() As Integer
            Get
                Return CType(Me("SrvCommType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SrvCommType") = value
            End Set
        End Property

        Public Function IsBoothRentalNull() As Boolean
            Return Me.IsNull("BoothRental")
        End Function

        Public Function IsEmailNull() As Boolean
            Return Me.IsNull("Email")
        End Function

        Public Function IsMiscDeductNull() As Boolean
            Return Me.IsNull("MiscDeduct")
        End Function

        Public Function IsNameNull() As Boolean
            Return Me.IsNull("Name")
        End Function

        Public Function IsPricingLevelNull() As Boolean
            Return Me.IsNull("PricingLevel")
        End Function

        Public Function IsRetCommTypeNull() As Boolean
            Return Me.IsNull("RetCommType")
        End Function

        Public Function IsRtlCommPct1Null() As Boolean
            Return Me.IsNull("RtlCommPct1")
        End Function

        Public Function IsRtlCommPct2Null() As Boolean
            Return Me.IsNull("RtlCommPct2")
        End Function

        Public Function IsRtlCommPct3Null() As Boolean
            Return Me.IsNull("RtlCommPct3")
        End Function

        Public Function IsRtlCommPct4Null() As Boolean
            Return Me.IsNull("RtlCommPct4")
        End Function

        Public Function IsRtlCommPct5Null() As Boolean
            Return Me.IsNull("RtlCommPct5")
        End Function

        Public Function IsRtlCommScale1Null() As Boolean
            Return Me.IsNull("RtlCommScale1")
        End Function

        Public Function IsRtlCommScale2Null() As Boolean
            Return Me.IsNull("RtlCommScale2")
        End Function

        Public Function IsRtlCommScale3Null() As Boolean
            Return Me.IsNull("RtlCommScale3")
        End Function

        Public Function IsRtlCommScale4Null() As Boolean
            Return Me.IsNull("RtlCommScale4")
        End Function

        Public Function IsRtlCommScale5Null() As Boolean
            Return Me.IsNull("RtlCommScale5")
        End Function

        Public Function IsSrvCommPct1Null() As Boolean
            Return Me.IsNull("SrvCommPct1")
        End Function

        Public Function IsSrvCommPct2Null() As Boolean
            Return Me.IsNull("SrvCommPct2")
        End Function

        Public Function IsSrvCommPct3Null() As Boolean
            Return Me.IsNull("SrvCommPct3")
        End Function

        Public Function IsSrvCommPct4Null() As Boolean
            Return Me.IsNull("SrvCommPct4")
        End Function

        Public Function IsSrvCommPct5Null() As Boolean
            Return Me.IsNull("SrvCommPct5")
        End Function

        Public Function IsSrvCommScale1Null() As Boolean
            Return Me.IsNull("SrvCommScale1")
        End Function

        Public Function IsSrvCommScale2Null() As Boolean
            Return Me.IsNull("SrvCommScale2")
        End Function

        Public Function IsSrvCommScale3Null() As Boolean
            Return Me.IsNull("SrvCommScale3")
        End Function

        Public Function IsSrvCommScale4Null() As Boolean
            Return Me.IsNull("SrvCommScale4")
        End Function

        Public Function IsSrvCommScale5Null() As Boolean
            Return Me.IsNull("SrvCommScale5")
        End Function

        Public Function IsSrvCommTypeNull() As Boolean
            Return Me.IsNull("SrvCommType")
        End Function

    End Class

    Partial Public Class ServiceDataTable
        Inherits TypedTable(Of ServiceRow)

        Public Sub New()
            Me.TableName = "Service"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Backbar", GetType(Boolean), "BookSoon", GetType(Boolean), "Color", GetType(Integer), "Commission", GetType(Boolean), "Description", GetType(String), "Example", GetType(String), "FIxedPriceFlag", GetType(Decimal), "Inactive", GetType(Boolean), "IsPackage", GetType(Boolean), "IsTimed", GetType(Boolean), "Name", GetType(String), "PCoption", GetType(String), "PrepaidQty", GetType(Integer), "PrepaidRate", GetType(Decimal), "Price", GetType(Decimal), "ReminderWeeks", GetType(Integer), "RequirePrepay", GetType(Boolean), "SDescription", GetType(String), "Selected", GetType(String), "Service", GetType(String), "ServiceID", GetType(Integer), "ServiceName", GetType(String), "Service_ID", GetType(Integer), "Service_Name", GetType(String), "Service_Nickname", GetType(String), "Service_Number", GetType(String), "Surcharge", GetType(Decimal), "SurchargePct", GetType(Decimal), "TaxRate", GetType(Decimal), "Taxable", GetType(Boolean), "Voidtxn", GetType(Boolean), "WaitHours", GetType(Integer), "cost", GetType(Decimal), "duration", GetType(Integer), "price0", GetType(Decimal))
            SetIdentity(Me.Columns("Service_ID"))
        End Sub

        Public Overloads Sub AddServiceRow(ByVal row As ServiceRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewServiceRow() As ServiceRow
            Return CType(Me.NewRow(), ServiceRow)
        End Function

    End Class

    Partial Public Class ServiceRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Color() As Integer
            Get
                Return CType(Me("Color"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Color") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property FIxedPriceFlag() As Decimal
            Get
                Return CType(Me("FIxedPriceFlag"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("FIxedPriceFlag") = value
            End Set
        End Property

        Public Property IsPackage() As Boolean
            Get
                Return CType(Me("IsPackage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsPackage") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property ReminderWeeks() As Integer
            Get
                Return CType(Me("ReminderWeeks"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ReminderWeeks") = value
            End Set
        End Property

        Public Property Selected() As String
            Get
                Return CType(Me("Selected"), String)
            End Get
            Set(ByVal value As String)
                Me("Selected") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Property Service_Number() As String
            Get
                Return CType(Me("Service_Number"), String)
            End Get
            Set(ByVal value As String)
                Me("Service_Number") = value
            End Set
        End Property

        Public Property Surcharge() As Decimal
            Get
                Return CType(Me("Surcharge"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Surcharge") = value
            End Set
        End Property

        Public Property SurchargePct() As Decimal
            Get
                Return CType(Me("SurchargePct"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SurchargePct") = value
            End Set
        End Property

        Public Property TaxRate() As Decimal
            Get
                Return CType(Me("TaxRate"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TaxRate") = value
            End Set
        End Property

        Public Property Taxable() As Boolean
            Get
                Return CType(Me("Taxable"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Taxable") = value
            End Set
        End Property

        Public Property cost() As Decimal
            Get
                Return CType(Me("cost"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("cost") = value
            End Set
        End Property

        Public Property duration() As Integer
            Get
                Return CType(Me("duration"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("duration") = value
            End Set
        End Property

        Public Function IsService_NumberNull() As Boolean
            Return Me.IsNull("Service_Number")
        End Function

        Public Function IsTaxRateNull() As Boolean
            Return Me.IsNull("TaxRate")
        End Function

        Public Function IscostNull() As Boolean
            Return Me.IsNull("cost")
        End Function

        Public Function IsdurationNull() As Boolean
            Return Me.IsNull("duration")
        End Function

    End Class

    Partial Public Class ValroLixTable
        Inherits TypedTable(Of ValroLixRow)

        Public Sub New()
            Me.TableName = "ValroLixTable"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "Amount", GetType(Decimal), "Balance", GetType(Decimal), "CertID", GetType(Integer), "Description", GetType(String), "Fname", GetType(String), "Lname", GetType(String))
        End Sub

    End Class

    Partial Public Class ValroLixRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property Balance() As Decimal
            Get
                Return CType(Me("Balance"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Balance") = value
            End Set
        End Property

        Public Property CertID() As Integer
            Get
                Return CType(Me("CertID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CertID") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property Fname() As String
            Get
                Return CType(Me("Fname"), String)
            End Get
            Set(ByVal value As String)
                Me("Fname") = value
            End Set
        End Property

        Public Property Lname() As String
            Get
                Return CType(Me("Lname"), String)
            End Get
            Set(ByVal value As String)
                Me("Lname") = value
            End Set
        End Property

    End Class

    Partial Public Class GiftCertsDataTable
        Inherits TypedTable(Of GiftCertsRow)

        Public Sub New()
            Me.TableName = "GiftCerts"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "CanOtherStoresRedeem", GetType(String), "CardNumber", GetType(String), "CertID", GetType(String), "Cert_ID", GetType(Integer), "Client_ID", GetType(Integer), "Code", GetType(Integer), "CreateCustomerID", GetType(Integer), "CreateDate", GetType(Date), "CreateDate1", GetType(Date), "Emp_ID", GetType(Integer), "ExpirationDate", GetType(Date), "ExpireDate", GetType(Date), "GiftCert_ID", GetType(Integer), "ID", GetType(Integer), "Modifier", GetType(String), "Notes", GetType(String), "OldSysID", GetType(Integer), "OrigAmount", GetType(Decimal), "PrePaid", GetType(Integer), "Qty", GetType(Integer), "Rate", GetType(Decimal), "Service_ID", GetType(Integer), "SoldTxnID", GetType(Integer))
            SetIdentity(Me.Columns("Cert_ID"))
        End Sub

        Public Overloads Sub AddGiftCertsRow(ByVal row As GiftCertsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewGiftCertsRow() As GiftCertsRow
            Return CType(Me.NewRow(), GiftCertsRow)
        End Function

        Public Sub RemoveGiftCertsRow(ByVal row As GiftCertsRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class GiftCertsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property CardNumber() As String
            Get
                Return CType(Me("CardNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("CardNumber") = value
            End Set
        End Property

        Public Property CertID() As String
            Get
                Return CType(Me("CertID"), String)
            End Get
            Set(ByVal value As String)
                Me("CertID") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property CreateDate() As Date
            Get
                Return CType(Me("CreateDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("CreateDate") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property ExpirationDate() As Date
            Get
                Return CType(Me("ExpirationDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ExpirationDate") = value
            End Set
        End Property

        Public Property Notes() As String
            Get
                Return CType(Me("Notes"), String)
            End Get
            Set(ByVal value As String)
                Me("Notes") = value
            End Set
        End Property

        Public Property OrigAmount() As Decimal
            Get
                Return CType(Me("OrigAmount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("OrigAmount") = value
            End Set
        End Property

        Public Property PrePaid() As Integer
            Get
                Return CType(Me("PrePaid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PrePaid") = value
            End Set
        End Property

        Public Property Qty() As Integer
            Get
                Return CType(Me("Qty"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Qty") = value
            End Set
        End Property

        Public Property Rate() As Decimal
            Get
                Return CType(Me("Rate"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Rate") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Function IsExpireDateNull() As Boolean
            Return Me.IsNull("ExpireDate")
        End Function

    End Class

    Partial Public Class SysValsDataTable
        Public Sub New()
            Me.TableName = "SysVals"
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitClass()
            AddColumns(Me, "Address", GetType(String), "AllDataToBU", GetType(Integer), "AllowZero", GetType(Boolean), "AreaCode", GetType(String), "AskForPreBook", GetType(Boolean), "AutoLoyalty", GetType(Boolean), "AutoPrePay", GetType(Boolean), "AutoServNumber", GetType(Boolean), "CCIsSurchargePct", GetType(Decimal), "CCSurcharge", GetType(Decimal), "CCSurchargeFlat", GetType(Decimal), "CCSurchargePct", GetType(Decimal), "CancelLogging", GetType(Boolean), "CashMgt", GetType(Boolean), "CloserPW", GetType(String), "CloudApptTimer", GetType(Integer), "CompanyName", GetType(String), "DBVersionNumber", GetType(Integer), "DOW", GetType(String), "DailyCashDefault", GetType(Decimal), "DefCC", GetType(String), "DefaultCity", GetType(String), "DefaultState", GetType(String), "DisableTip", GetType(Boolean), "DisableTipValidation", GetType(Boolean), "DisplayNewAppointmentStatus", GetType(Boolean), "EanbleCloudAppt", GetType(Boolean), "Email", GetType(String), "EmailEnabled", GetType(Boolean), "EmployeeTimeClockPassword", GetType(Boolean), "EnaEmpCashAdvs", GetType(String), "EnaEmpHourChg", GetType(String), "EnablNonDspchCmmsions", GetType(Boolean), "EnableAutoPoints", GetType(Boolean), "EnableCloudAppt", GetType(Boolean), "EnableDspcZero", GetType(String), "EnableFixMerch", GetType(String), "EnableNonDspchCmmsions", GetType(String), "EnableNwStart", GetType(Integer), "EnableTextMsg", GetType(Boolean), "EndDate", GetType(String), "EndTime", GetType(String), "HoldTicketMode", GetType(Boolean), "ID_sysvals", GetType(Integer), "IncTimeRepo", GetType(Boolean), "IngenicoAuthOnly", GetType(Boolean), "IngenicoIP", GetType(String), "Keyword", GetType(String), "LogRepairedByEmployee", GetType(Boolean), "Mgr", GetType(String), "ModRcptAmtDay", GetType(Decimal), "ModRectAmt", GetType(Decimal), "POSRetailDefaultTab", GetType(Integer), "PW", GetType(String), "PayCommDiscount", GetType(Boolean), "PayRetCommDiscount", GetType(Boolean), "Phone", GetType(String), "PointCalc", GetType(Integer), "PointMax", GetType(String), "PointsPercent", GetType(Decimal), "PopUpDOB", GetType(Boolean), "PreventVolumeDiscount", GetType(Boolean), "PriceChangePassword", GetType(String), "PrintGiftTxn", GetType(Boolean), "PromptForTextMsg", GetType(Boolean), "QickStart", GetType(String), "Reg", GetType(String), "RetailTax", GetType(Decimal), "STrRecDistrDate", GetType(Date), "Scanner", GetType(Boolean), "SendImmediateThanks", GetType(Boolean), "ServicePriceIncludesTax", GetType(Decimal), "ServiceTax", GetType(Decimal), "ShowDailyConflict", GetType(Boolean), "ShowWaitList", GetType(Boolean), "StartDate", GetType(Date), "StartTime", GetType(String), "Sup", GetType(String), "SysField", GetType(Integer), "SysFlags", GetType(String), "SysFlags2", GetType(String), "SysOption1", GetType(String), "SysOption2", GetType(String), "SysOption3", GetType(String), "Time1", GetType(Date), "Time2", GetType(Date), "Time3", GetType(Date), "Time4", GetType(Date), "Time5", GetType(Date), "Time6", GetType(Date), "Time7", GetType(Date), "Time8", GetType(Date), "Time9", GetType(Date), "TipMgt", GetType(Boolean), "TrackReferral", GetType(Boolean), "TrkTipsWthCCs", GetType(Boolean), "UID", GetType(Integer), "UName", GetType(String), "UseApptType", GetType(Boolean), "UseDefaultWalkin", GetType(Boolean), "UseEmailThanks", GetType(Boolean), "UseEmployeePass", GetType(Boolean), "UseIngenico", GetType(Boolean), "UseMW", GetType(Boolean), "UseMerchantWare", GetType(Boolean), "UsePOSEmployeePass", GetType(Boolean), "UsePayPro", GetType(Boolean), "UsePoints", GetType(Boolean), "UseServiceReminder", GetType(Boolean), "UseTicketNumber", GetType(Boolean), "Value", GetType(Integer), "XChargeFile", GetType(String), "Zip", GetType(String), "body", GetType(Decimal), "date_format", GetType(String), "field_choices", GetType(String), "freq_choices", GetType(String), "gen_next_id1", GetType(String), "gen_next_id2", GetType(Decimal), "gen_next_id3", GetType(Decimal), "impersonate_page", GetType(Integer), "impersonate_password", GetType(Integer), "popup_warnings", GetType(Boolean), "src_choices", GetType(String), "state_choices", GetType(String), "sysvals_pages", GetType(String), "sysvals_questions", GetType(String), "sysvals_sections", GetType(Integer), "type_choices", GetType(String))
            SetIdentity(Me.Columns("SysField"))
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SysValsRow
            Get
                Return CType(Me.Rows(index), SysValsRow)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SysValsDataTable()
        End Function

        Public ReadOnly Property DetailColumn15() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("AreaCode")
            End Get
        End Property

        Public ReadOnly Property DetailColumn16() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Phone")
            End Get
        End Property

        Public ReadOnly Property DetailColumn17() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Zip")
            End Get
        End Property

        Public ReadOnly Property DetailColumn18() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("ServiceTax")
            End Get
        End Property

        Public ReadOnly Property DetailColumn19() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("RetailTax")
            End Get
        End Property

        Public ReadOnly Property DetailColumn20() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("PointCalc")
            End Get
        End Property

        Public ReadOnly Property DetailColumn21() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("PointMax")
            End Get
        End Property

        Public ReadOnly Property DetailColumn22() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("EmailEnabled")
            End Get
        End Property

        Public ReadOnly Property DetailColumn23() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("StartTime")
            End Get
        End Property

        Public ReadOnly Property DetailColumn24() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("EndTime")
            End Get
        End Property

        Public ReadOnly Property DetailColumn25() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("DOW")
            End Get
        End Property

        Public ReadOnly Property DetailColumn26() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("UseApptType")
            End Get
        End Property

        Public ReadOnly Property DetailColumn27() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("PointsPercent")
            End Get
        End Property

        Public ReadOnly Property DetailColumn28() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("CashMgt")
            End Get
        End Property

        Public ReadOnly Property DetailColumn29() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("TipMgt")
            End Get
        End Property

        Public ReadOnly Property DetailColumn30() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("XChargeFile")
            End Get
        End Property

        Public ReadOnly Property DetailColumn31() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("UseMW")
            End Get
        End Property

        Public ReadOnly Property DetailColumn32() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("UsePayPro")
            End Get
        End Property

        Public ReadOnly Property DetailColumn33() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("UsePoints")
            End Get
        End Property

        Public ReadOnly Property DetailColumn34() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("TrackReferral")
            End Get
        End Property

        Public ReadOnly Property DetailColumn35() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("ShowWaitList")
            End Get
        End Property

        Public ReadOnly Property DetailColumn36() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("AutoServNumber")
            End Get
        End Property

        Public ReadOnly Property DetailColumn37() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("PayCommDiscount")
            End Get
        End Property

        Public ReadOnly Property DetailColumn38() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("PayRetCommDiscount")
            End Get
        End Property

        Public ReadOnly Property CertColumn39() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("CancelLogging")
            End Get
        End Property

        Public ReadOnly Property CertColumn40() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("AutoPrePay")
            End Get
        End Property

        Public ReadOnly Property CertColumn41() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("IncTimeRepo")
            End Get
        End Property

        Public ReadOnly Property CertColumn42() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("Scanner")
            End Get
        End Property

        Public ReadOnly Property CertColumn43() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("PrintGiftTxn")
            End Get
        End Property

        Public ReadOnly Property CertColumn44() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("ShowDailyConflict")
            End Get
        End Property

        Public ReadOnly Property CertColumn45() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("PromptForTextMsg")
            End Get
        End Property

        Public ReadOnly Property CertColumn46() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("EnableTextMsg")
            End Get
        End Property

        Public ReadOnly Property CertColumn47() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("EanbleCloudAppt")
            End Get
        End Property

        Public ReadOnly Property CertColumn48() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("CloudApptTimer")
            End Get
        End Property

        Public ReadOnly Property CertColumn49() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("EnableAutoPoints")
            End Get
        End Property

        Public ReadOnly Property CertColumn50() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("AutoLoyalty")
            End Get
        End Property

        Public ReadOnly Property CertColumn51() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("DailyCashDefault")
            End Get
        End Property

        Public ReadOnly Property CertColumn52() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("UseTicketNumber")
            End Get
        End Property

        Public ReadOnly Property CertColumn53() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("HoldTicketMode")
            End Get
        End Property

        Public ReadOnly Property CertColumn54() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("UsePOSEmployeePass")
            End Get
        End Property

        Public ReadOnly Property CertColumn55() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("UseEmployeePass")
            End Get
        End Property

        Public ReadOnly Property CertColumn56() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("UseServiceReminder")
            End Get
        End Property

        Public ReadOnly Property CertColumn57() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("UseDefaultWalkin")
            End Get
        End Property

        Public ReadOnly Property CertColumn58() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("AskForPreBook")
            End Get
        End Property

        Public ReadOnly Property CertColumn59() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("DisableTipValidation")
            End Get
        End Property

        Public ReadOnly Property CertColumn60() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("EmployeeTimeClockPassword")
            End Get
        End Property

        Public Overloads Sub AddSysValsRow(ByVal row As SysValsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewSysValsRow() As SysValsRow
            Return CType(Me.NewRow(), SysValsRow)
        End Function

        Private _certColumn01 As Global.System.Data.DataColumn
        Private _certColumn02 As Global.System.Data.DataColumn
        Private _certColumn03 As Global.System.Data.DataColumn
        Private _certColumn04 As Global.System.Data.DataColumn
        Private _certColumn05 As Global.System.Data.DataColumn
        Private _certColumn06 As Global.System.Data.DataColumn
        Private _certColumn07 As Global.System.Data.DataColumn
        Private _certColumn08 As Global.System.Data.DataColumn
        Private _certColumn09 As Global.System.Data.DataColumn
        Private _certColumn10 As Global.System.Data.DataColumn
        Private _certColumn11 As Global.System.Data.DataColumn
        Private _certColumn12 As Global.System.Data.DataColumn
        Private _certColumn13 As Global.System.Data.DataColumn
        Private _certColumn14 As Global.System.Data.DataColumn
        Private _certColumn15 As Global.System.Data.DataColumn
        Private _certColumn16 As Global.System.Data.DataColumn
        Private _certColumn17 As Global.System.Data.DataColumn
        Private _certColumn18 As Global.System.Data.DataColumn
        Private _certColumn19 As Global.System.Data.DataColumn
        Private _certColumn20 As Global.System.Data.DataColumn
        Private _certColumn21 As Global.System.Data.DataColumn
        Private _certColumn22 As Global.System.Data.DataColumn
        Private _certColumn23 As Global.System.Data.DataColumn
        Private _certColumn24 As Global.System.Data.DataColumn
        Private _certColumn25 As Global.System.Data.DataColumn
        Private _certColumn26 As Global.System.Data.DataColumn
        Private _certColumn27 As Global.System.Data.DataColumn
        Private _certColumn28 As Global.System.Data.DataColumn
        Private _certColumn29 As Global.System.Data.DataColumn
        Private _certColumn30 As Global.System.Data.DataColumn
        Private _certColumn31 As Global.System.Data.DataColumn
        Private _certColumn32 As Global.System.Data.DataColumn
        Private _certColumn33 As Global.System.Data.DataColumn
        Private _certColumn34 As Global.System.Data.DataColumn
        Private _certColumn35 As Global.System.Data.DataColumn
        Private _certColumn36 As Global.System.Data.DataColumn
        Private _certColumn37 As Global.System.Data.DataColumn
        Private _certColumn38 As Global.System.Data.DataColumn
        Private _certColumn39 As Global.System.Data.DataColumn
        Private _certColumn40 As Global.System.Data.DataColumn
        Private _certColumn41 As Global.System.Data.DataColumn
        Private _certColumn42 As Global.System.Data.DataColumn
        Private _certColumn43 As Global.System.Data.DataColumn
        Private _certColumn44 As Global.System.Data.DataColumn
        Private _certColumn45 As Global.System.Data.DataColumn
        Private _certColumn46 As Global.System.Data.DataColumn
        Private _certColumn47 As Global.System.Data.DataColumn
        Private _certColumn48 As Global.System.Data.DataColumn
        Private _certColumn49 As Global.System.Data.DataColumn
        Private _certColumn50 As Global.System.Data.DataColumn
        Private _certColumn51 As Global.System.Data.DataColumn
        Private _certColumn52 As Global.System.Data.DataColumn
        Private _certColumn53 As Global.System.Data.DataColumn
        Private _certColumn54 As Global.System.Data.DataColumn
        Private _certColumn55 As Global.System.Data.DataColumn
        Private _certColumn56 As Global.System.Data.DataColumn
        Private _certColumn57 As Global.System.Data.DataColumn
        Private _certColumn58 As Global.System.Data.DataColumn
        Private _certColumn59 As Global.System.Data.DataColumn
        Private _certColumn60 As Global.System.Data.DataColumn
        Private _certColumn61 As Global.System.Data.DataColumn
        Private _certColumn62 As Global.System.Data.DataColumn
        Private _certColumn63 As Global.System.Data.DataColumn
        Private _certColumn64 As Global.System.Data.DataColumn
        Private _certColumn65 As Global.System.Data.DataColumn
        Private _certColumn66 As Global.System.Data.DataColumn
        Private _certColumn67 As Global.System.Data.DataColumn
        Private _certColumn68 As Global.System.Data.DataColumn
        Private _certColumn69 As Global.System.Data.DataColumn
        Private _certColumn70 As Global.System.Data.DataColumn
        Private _certColumn71 As Global.System.Data.DataColumn
        Private _certColumn72 As Global.System.Data.DataColumn
        Private _certColumn73 As Global.System.Data.DataColumn
        Private _certColumn74 As Global.System.Data.DataColumn
        Private _certColumn75 As Global.System.Data.DataColumn
        Private _certColumn76 As Global.System.Data.DataColumn
        Private _certColumn77 As Global.System.Data.DataColumn
        Private _certColumn78 As Global.System.Data.DataColumn
        Private _detailLink1 As CertificateRowChangeEventHandler3
        Private _detailLink2 As CertificateRowChangeEventHandler3
        Private _detailLink3 As CertificateRowChangeEventHandler3
        Private _detailLink4 As CertificateRowChangeEventHandler3

    End Class

    Partial Public Class SysValsRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._table = CType(Me.Table, SysValsDataTable)
        End Sub

        Public Property Address() As String
            Get
                Return CType(Me("Address"), String)
            End Get
            Set(ByVal value As String)
                Me("Address") = value
            End Set
        End Property

        Public Property CCIsSurchargePct() As Decimal
            Get
                Return CType(Me("CCIsSurchargePct"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CCIsSurchargePct") = value
            End Set
        End Property

        Public Property CCSurcharge() As Decimal
            Get
                Return CType(Me("CCSurcharge"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CCSurcharge") = value
            End Set
        End Property

        Public Property CCSurchargeFlat() As Decimal
            Get
                Return CType(Me("CCSurchargeFlat"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CCSurchargeFlat") = value
            End Set
        End Property

        Public Property CCSurchargePct() As Decimal
            Get
                Return CType(Me("CCSurchargePct"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CCSurchargePct") = value
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return CType(Me("CompanyName"), String)
            End Get
            Set(ByVal value As String)
                Me("CompanyName") = value
            End Set
        End Property

        Public Property DefaultCity() As String
            Get
                Return CType(Me("DefaultCity"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultCity") = value
            End Set
        End Property

        Public Property DefaultState() As String
            Get
                Return CType(Me("DefaultState"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultState") = value
            End Set
        End Property

        Public Property DisableTip() As Boolean
            Get
                Return CType(Me("DisableTip"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisableTip") = value
            End Set
        End Property

        Public Property IngenicoAuthOnly() As Boolean
            Get
                Return CType(Me("IngenicoAuthOnly"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IngenicoAuthOnly") = value
            End Set
        End Property

        Public Property IngenicoIP() As String
            Get
                Return CType(Me("IngenicoIP"), String)
            End Get
            Set(ByVal value As String)
                Me("IngenicoIP") = value
            End Set
        End Property

        Public Property POSRetailDefaultTab() As Integer
            Get
                Return CType(Me("POSRetailDefaultTab"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("POSRetailDefaultTab") = value
            End Set
        End Property

        Public Property SysFlags() As String
            Get
                Return CType(Me("SysFlags"), String)
            End Get
            Set(ByVal value As String)
                Me("SysFlags") = value
            End Set
        End Property

        Public Property SysFlags2() As String
            Get
                Return CType(Me("SysFlags2"), String)
            End Get
            Set(ByVal value As String)
                Me("SysFlags2") = value
            End Set
        End Property

        Public Property UID() As Integer
            Get
                Return CType(Me("UID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("UID") = value
            End Set
        End Property

        Public Property UseIngenico() As Boolean
            Get
                Return CType(Me("UseIngenico"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UseIngenico") = value
            End Set
        End Property

        Public Function IsAreaCodeNull() As Boolean
            Return Me.IsNull("AreaCode")
        End Function

        Public Function IsCCIsSurchargePctNull() As Boolean
            Return Me.IsNull("CCIsSurchargePct")
        End Function

        Public Function IsCCSurchargeNull() As Boolean
            Return Me.IsNull("CCSurcharge")
        End Function

        Public Function IsCCSurchargeFlatNull() As Boolean
            Return Me.IsNull("CCSurchargeFlat")
        End Function

        Public Function IsCCSurchargePctNull() As Boolean
            Return Me.IsNull("CCSurchargePct")
        End Function

        Public Function IsDOWNull() As Boolean
            Return Me.IsNull("DOW")
        End Function

        Public Function IsDisableTipNull() As Boolean
            Return Me.IsNull("DisableTip")
        End Function

        Public Function IsEndTimeNull() As Boolean
            Return Me.IsNull("EndTime")
        End Function

        Public Function IsIngenicoAuthOnlyNull() As Boolean
            Return Me.IsNull("IngenicoAuthOnly")
        End Function

        Public Function IsIngenicoIPNull() As Boolean
            Return Me.IsNull("IngenicoIP")
        End Function

        Public Function IsPOSRetailDefaultTabNull() As Boolean
            Return Me.IsNull("POSRetailDefaultTab")
        End Function

        Public Function IsPhoneNull() As Boolean
            Return Me.IsNull("Phone")
        End Function

        Public Function IsPointMaxNull() As Boolean
            Return Me.IsNull("PointMax")
        End Function

        Public Function IsRetailTaxNull() As Boolean
            Return Me.IsNull("RetailTax")
        End Function

        Public Function IsServiceTaxNull() As Boolean
            Return Me.IsNull("ServiceTax")
        End Function

        Public Function IsStartTimeNull() As Boolean
            Return Me.IsNull("StartTime")
        End Function

        Public Function IsUseIngenicoNull() As Boolean
            Return Me.IsNull("UseIngenico")
        End Function

        Public Function IsXChargeFileNull() As Boolean
            Return Me.IsNull("XChargeFile")
        End Function

        Public Function IsZipNull() As Boolean
            Return Me.IsNull("Zip")
        End Function

    End Class

    Partial Public Class ClientPixDataTable
        Public Sub New()
            Me.TableName = "ClientPix"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Client_ID", GetType(Integer))
            SetIdentity(Me.Columns("Client_ID"))
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ClientPixRow
            Get
                Return CType(Me.Rows(index), ClientPixRow)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientPixDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientPixRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientPixRow)
        End Function

    End Class

    Partial Public Class ClientPixRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class TransactionLineTable
        Public Sub New()
            Me.TableName = "TxnLine"
            Me.AddPlainColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub AddPlainColumns()
            AddColumns(Me, "AddInfo", GetType(String), "AdjID", GetType(Integer), "Amount", GetType(Decimal), "ApplyDiscount", GetType(Decimal), "ApptNum", GetType(Integer), "AverageCost", GetType(Decimal), "CertID", GetType(String), "ClientCode", GetType(String), "ClientName", GetType(String), "Client_ID", GetType(Integer), "Description", GetType(String), "Disc1", GetType(Decimal), "Discount", GetType(Decimal), "Discount2", GetType(Decimal), "Discount4", GetType(Decimal), "DiscountRate", GetType(Decimal), "EmpCode", GetType(String), "EmpID", GetType(String), "EmpName", GetType(String), "EmployeeId", GetType(Integer), "IsNoTrack", GetType(Boolean), "Item", GetType(String), "ItemID", GetType(Decimal), "ItemNumber", GetType(String), "ItemType", GetType(Integer), "Item_ID", GetType(Integer), "NoTrack", GetType(Integer), "OrigPrice", GetType(Decimal), "PackageID", GetType(String), "ProductNum", GetType(Integer), "Qty", GetType(Integer), "Rate", GetType(Decimal), "SalePrice", GetType(Decimal), "Sequence", GetType(Decimal), "ServiceLevel", GetType(Integer), "ServiceNum", GetType(String), "Tax", GetType(Decimal), "TaxRate", GetType(Decimal), "Taxable", GetType(Boolean), "TipValue", GetType(String), "Total", GetType(Decimal), "TotalAmount", GetType(Decimal), "TotalSold", GetType(Decimal), "TotalTax", GetType(Decimal), "TranID", GetType(Integer), "TxnDate", GetType(Date), "TxnID", GetType(Integer), "TxnLineID", GetType(Integer), "TxnLineNum", GetType(Integer), "TxnNum", GetType(Integer), "Type", GetType(Integer), "isNullProduct", GetType(Boolean))
            SetIdentity(Me.Columns("TxnLineID"))
            ' Read on every new line (quantity and rate edits, discounts), set by none when it is added.
            Me.Columns("ApplyDiscount").DefaultValue = 0D : Me.Columns("DiscountRate").DefaultValue = 0D : Me.Columns("ServiceLevel").DefaultValue = 0
            ' Read on every line by the sale save (0 = no employee yet, filled from the sale's) and the hold save; set
            ' only on an employee's line, and CertID/TranID only on certificate lines.
            Me.Columns("EmployeeId").DefaultValue = 0 : Me.Columns("CertID").DefaultValue = "0" : Me.Columns("TranID").DefaultValue = 0
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As TransactionLineRow
            Get
                Return CType(Me.Rows(index), TransactionLineRow)
            End Get
        End Property

        Public Overloads Sub AddTxnLineRow(ByVal row As TransactionLineRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewTxnLineRow() As TransactionLineRow
            Return CType(Me.NewRow(), TransactionLineRow)
        End Function

    End Class

    Partial Public Class TransactionLineRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property AddInfo() As String
            Get
                Return CType(Me("AddInfo"), String)
            End Get
            Set(ByVal value As String)
                Me("AddInfo") = value
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property ApplyDiscount() As Decimal
            Get
                Return CType(Me("ApplyDiscount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ApplyDiscount") = value
            End Set
        End Property

        Public Property AverageCost() As Decimal
            Get
                Return CType(Me("AverageCost"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AverageCost") = value
            End Set
        End Property

        Public Property CertID() As String
            Get
                Return CType(Me("CertID"), String)
            End Get
            Set(ByVal value As String)
                Me("CertID") = value
            End Set
        End Property

        Public Property ClientName() As String
            Get
                Return CType(Me("ClientName"), String)
            End Get
            Set(ByVal value As String)
                Me("ClientName") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property DiscountRate() As Decimal
            Get
                Return CType(Me("DiscountRate"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("DiscountRate") = value
            End Set
        End Property

        Public Property EmpCode() As String
            Get
                Return CType(Me("EmpCode"), String)
            End Get
            Set(ByVal value As String)
                Me("EmpCode") = value
            End Set
        End Property

        Public Property EmpName() As String
            Get
                Return CType(Me("EmpName"), String)
            End Get
            Set(ByVal value As String)
                Me("EmpName") = value
            End Set
        End Property

        Public Property EmployeeId() As Integer
            Get
                Return CType(Me("EmployeeId"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("EmployeeId") = value
            End Set
        End Property

        Public Property IsNoTrack() As Boolean
            Get
                Return CType(Me("IsNoTrack"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsNoTrack") = value
            End Set
        End Property

        Public Overloads Property Item() As String
            Get
                Return CType(Me("Item"), String)
            End Get
            Set(ByVal value As String)
                Me("Item") = value
            End Set
        End Property

        Public Property ItemNumber() As String
            Get
                Return CType(Me("ItemNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("ItemNumber") = value
            End Set
        End Property

        Public Property ItemType() As Integer
            Get
                Return CType(Me("ItemType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ItemType") = value
            End Set
        End Property

        Public Property Item_ID() As Integer
            Get
                Return CType(Me("Item_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Item_ID") = value
            End Set
        End Property

        Public Property Qty() As Integer
            Get
                Return CType(Me("Qty"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Qty") = value
            End Set
        End Property

        Public Property Rate() As Decimal
            Get
                Return CType(Me("Rate"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Rate") = value
            End Set
        End Property

        Public Property Tax() As Decimal
            Get
                Return CType(Me("Tax"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Tax") = value
            End Set
        End Property

        Public Property TaxRate() As Decimal
            Get
                Return CType(Me("TaxRate"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TaxRate") = value
            End Set
        End Property

        Public Property Taxable() As Boolean
            Get
                Return CType(Me("Taxable"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Taxable") = value
            End Set
        End Property

        Public Property TotalAmount() As Decimal
            Get
                Return CType(Me("TotalAmount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TotalAmount") = value
            End Set
        End Property

        Public Property TotalSold() As Decimal
            Get
                Return CType(Me("TotalSold"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TotalSold") = value
            End Set
        End Property

        Public Property TotalTax() As Decimal
            Get
                Return CType(Me("TotalTax"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TotalTax") = value
            End Set
        End Property

        Public Property TranID() As Integer
            Get
                Return CType(Me("TranID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TranID") = value
            End Set
        End Property

        Public Property TxnDate() As Date
            Get
                Return CType(Me("TxnDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("TxnDate") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

        Public Property TxnLineID() As Integer
            Get
                Return CType(Me("TxnLineID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnLineID") = value
            End Set
        End Property

        Public Property isNullProduct() As Boolean
            Get
                Return CType(Me("isNullProduct"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("isNullProduct") = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull("Description")
        End Function

        Public Function IsEmployeeIdNull() As Boolean
            Return Me.IsNull("EmployeeId")
        End Function

        Public Function IsItem_IDNull() As Boolean
            Return Me.IsNull("Item_ID")
        End Function

        Public Function IsRowDeleted() As Boolean
            Return Me.RowState = Global.System.Data.DataRowState.Deleted
        End Function

    End Class

    Partial Public Class DelTxnDataTable
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "ID", GetType(Integer))
            SetIdentity(Me.Columns("ID"))
        End Sub

        Private Sub InitClass()
            Me.InitVars()
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DelTxnDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DelTxnRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DelTxnRow)
        End Function

    End Class

    Partial Public Class DelTxnRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class EmailDataTable
        Inherits TypedTable(Of EmailRow)

        Public Sub New()
            Me.TableName = "Email"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "ApNo", GetType(Date), "Appt_ID", GetType(Integer), "CliPhoneNumber", GetType(String), "Client_ID", GetType(Integer), "Email_id", GetType(Integer), "Entered_Date", GetType(Date), "Entity_Id", GetType(Integer), "FirstName", GetType(String), "LastName", GetType(String), "RefDate", GetType(Date), "RefServiceID", GetType(Integer), "SMS", GetType(String), "TimeCreated", GetType(Date), "appt_date", GetType(Date), "appt_time", GetType(String), "client_email", GetType(String), "email", GetType(String), "EmailTypeText", GetType(String), "emailtype", GetType(String), "enteredTime", GetType(Date), "first", GetType(String), "id", GetType(Integer), "issent", GetType(Boolean), "last", GetType(String), "recipient", GetType(String), "sdate", GetType(String), "senddate", GetType(Date), "uid", GetType(Integer))
            SetIdentity(Me.Columns("Email_id"))
        End Sub

        Public Overloads Sub AddEmailRow(ByVal row As EmailRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewEmailRow() As EmailRow
            Return CType(Me.NewRow(), EmailRow)
        End Function

    End Class

    Partial Public Class EmailRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Appt_ID() As Integer
            Get
                Return CType(Me("Appt_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Appt_ID") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property RefDate() As Date
            Get
                Return CType(Me("RefDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("RefDate") = value
            End Set
        End Property

        Public Property RefServiceID() As Integer
            Get
                Return CType(Me("RefServiceID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RefServiceID") = value
            End Set
        End Property

        Public Property SMS() As String
            Get
                Return CType(Me("SMS"), String)
            End Get
            Set(ByVal value As String)
                Me("SMS") = value
            End Set
        End Property

        Public Property appt_date() As Date
            Get
                Return CType(Me("appt_date"), Date)
            End Get
            Set(ByVal value As Date)
                Me("appt_date") = value
            End Set
        End Property

        Public Property appt_time() As String
            Get
                Return CType(Me("appt_time"), String)
            End Get
            Set(ByVal value As String)
                Me("appt_time") = value
            End Set
        End Property

        Public Property email() As String
            Get
                Return CType(Me("email"), String)
            End Get
            Set(ByVal value As String)
                Me("email") = value
            End Set
        End Property

        Public Property emailtype() As String
            Get
                Return CType(Me("emailtype"), String)
            End Get
            Set(ByVal value As String)
                Me("emailtype") = value
            End Set
        End Property

        Public Property first() As String
            Get
                Return CType(Me("first"), String)
            End Get
            Set(ByVal value As String)
                Me("first") = value
            End Set
        End Property

        Public Property last() As String
            Get
                Return CType(Me("last"), String)
            End Get
            Set(ByVal value As String)
                Me("last") = value
            End Set
        End Property

        Public Property senddate() As Date
            Get
                Return CType(Me("senddate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("senddate") = value
            End Set
        End Property

        Public Property uid() As Integer
            Get
                Return CType(Me("uid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("uid") = value
            End Set
        End Property

        Public Function IsAppt_IDNull() As Boolean
            Return Me.IsNull("Appt_ID")
        End Function

        Public Function Isappt_timeNull() As Boolean
            Return Me.IsNull("appt_time")
        End Function

        Public Function IsemailNull() As Boolean
            Return Me.IsNull("email")
        End Function

    End Class

    Partial Public Class EmailRulesDataTable
        Public Sub New()
            Me.TableName = "EmailRules"
            Me.AddPlainColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub AddPlainColumns()
            AddColumns(Me, "AutoDownload", GetType(Boolean), "AutoEmpSend1", GetType(Boolean), "AutoEmpSend2", GetType(Boolean), "AutoEmpSend3", GetType(Boolean), "CheckForProd", GetType(Boolean), "DaysToSend", GetType(String), "DaysToSend2", GetType(String), "DownloadFolder", GetType(String), "EmailConfigured", GetType(Boolean), "EmpSendTime", GetType(Date), "EmpSendTime1", GetType(Date), "EmpSendTime2", GetType(Date), "EmpSendTime3", GetType(Date), "ID", GetType(Integer), "LastEmailCheck", GetType(Date), "LastUpdateCheck", GetType(Date), "SenReminder", GetType(Boolean), "SendAfterBDay", GetType(Boolean), "SendBeforeBDay", GetType(Boolean), "SendConfirmation", GetType(Boolean), "SendLongTime", GetType(Boolean), "SendThankYou", GetType(Boolean), "SendWelcome", GetType(Boolean), "SkipUpdateCheck", GetType(Boolean), "TimerInterval", GetType(Integer), "auid", GetType(Integer), "bdayafterdays", GetType(Integer), "buid", GetType(Integer), "cuid", GetType(Integer), "d4appt", GetType(Boolean), "ltDays", GetType(Integer), "luid", GetType(Integer), "ruid", GetType(Integer), "sbDays", GetType(Integer), "scDays", GetType(Integer), "scNow", GetType(Boolean), "skDays", GetType(Integer), "srDays", GetType(Integer), "swDays", GetType(Integer), "tuid", GetType(Integer), "wuid", GetType(Integer))
            SetIdentity(Me.Columns("ID"))
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As EmailRulesRow
            Get
                Return CType(Me.Rows(index), EmailRulesRow)
            End Get
        End Property

        Public Shadows Event RowChanging As CertificateRowChangeEventHandler2
        Public Shadows Event RowChanged As CertificateRowChangeEventHandler2
        Public Shadows Event RowDeleting As CertificateRowChangeEventHandler2
        Public Shadows Event RowDeleted As CertificateRowChangeEventHandler2

    End Class

    Partial Public Class EmailRulesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property AutoEmpSend1() As Boolean
            Get
                Return CType(Me("AutoEmpSend1"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoEmpSend1") = value
            End Set
        End Property

        Public Property AutoEmpSend2() As Boolean
            Get
                Return CType(Me("AutoEmpSend2"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoEmpSend2") = value
            End Set
        End Property

        Public Property AutoEmpSend3() As Boolean
            Get
                Return CType(Me("AutoEmpSend3"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoEmpSend3") = value
            End Set
        End Property

        Public Property DaysToSend() As String
            Get
                Return CType(Me("DaysToSend"), String)
            End Get
            Set(ByVal value As String)
                Me("DaysToSend") = value
            End Set
        End Property

        Public Property DaysToSend2() As String
            Get
                Return CType(Me("DaysToSend2"), String)
            End Get
            Set(ByVal value As String)
                Me("DaysToSend2") = value
            End Set
        End Property

        Public Property EmpSendTime() As Date
            Get
                Return CType(Me("EmpSendTime"), Date)
            End Get
            Set(ByVal value As Date)
                Me("EmpSendTime") = value
            End Set
        End Property

        Public Property EmpSendTime1() As Date
            Get
                Return CType(Me("EmpSendTime1"), Date)
            End Get
            Set(ByVal value As Date)
                Me("EmpSendTime1") = value
            End Set
        End Property

        Public Property EmpSendTime2() As Date
            Get
                Return CType(Me("EmpSendTime2"), Date)
            End Get
            Set(ByVal value As Date)
                Me("EmpSendTime2") = value
            End Set
        End Property

        Public Property EmpSendTime3() As Date
            Get
                Return CType(Me("EmpSendTime3"), Date)
            End Get
            Set(ByVal value As Date)
                Me("EmpSendTime3") = value
            End Set
        End Property

        Public Property SenReminder() As Boolean
            Get
                Return CType(Me("SenReminder"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SenReminder") = value
            End Set
        End Property

        Public Property SendAfterBDay() As Boolean
            Get
                Return CType(Me("SendAfterBDay"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SendAfterBDay") = value
            End Set
        End Property

        Public Property SendBeforeBDay() As Boolean
            Get
                Return CType(Me("SendBeforeBDay"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SendBeforeBDay") = value
            End Set
        End Property

        Public Property SendConfirmation() As Boolean
            Get
                Return CType(Me("SendConfirmation"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SendConfirmation") = value
            End Set
        End Property

        Public Property SendLongTime() As Boolean
            Get
                Return CType(Me("SendLongTime"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SendLongTime") = value
            End Set
        End Property

        Public Property SendThankYou() As Boolean
            Get
                Return CType(Me("SendThankYou"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SendThankYou") = value
            End Set
        End Property

        Public Property SendWelcome() As Boolean
            Get
                Return CType(Me("SendWelcome"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SendWelcome") = value
            End Set
        End Property

        Public Property auid() As Integer
            Get
                Return CType(Me("auid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("auid") = value
            End Set
        End Property

        Public Property buid() As Integer
            Get
                Return CType(Me("buid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("buid") = value
            End Set
        End Property

        Public Property cuid() As Integer
            Get
                Return CType(Me("cuid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("cuid") = value
            End Set
        End Property

        Public Property ltDays() As Integer
            Get
                Return CType(Me("ltDays"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ltDays") = value
            End Set
        End Property

        Public Property luid() As Integer
            Get
                Return CType(Me("luid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("luid") = value
            End Set
        End Property

        Public Property ruid() As Integer
            Get
                Return CType(Me("ruid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ruid") = value
            End Set
        End Property

        Public Property sbDays() As Integer
            Get
                Return CType(Me("sbDays"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("sbDays") = value
            End Set
        End Property

        Public Property scDays() As Integer
            Get
                Return CType(Me("scDays"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("scDays") = value
            End Set
        End Property

        Public Property scNow() As Boolean
            Get
                Return CType(Me("scNow"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("scNow") = value
            End Set
        End Property

        Public Property skDays() As Integer
            Get
                Return CType(Me("skDays"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("skDays") = value
            End Set
        End Property

        Public Property srDays() As Integer
            Get
                Return CType(Me("srDays"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("srDays") = value
            End Set
        End Property

        Public Property swDays() As Integer
            Get
                Return CType(Me("swDays"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("swDays") = value
            End Set
        End Property

        Public Property tuid() As Integer
            Get
                Return CType(Me("tuid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("tuid") = value
            End Set
        End Property

        Public Property wuid() As Integer
            Get
                Return CType(Me("wuid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("wuid") = value
            End Set
        End Property

        Public Function IsSendLongTimeNull() As Boolean
            Return Me.IsNull("SendLongTime")
        End Function

        Public Function IsSendThankYouNull() As Boolean
            Return Me.IsNull("SendThankYou")
        End Function

        Public Function IsSendWelcomeNull() As Boolean
            Return Me.IsNull("SendWelcome")
        End Function

        Public Function IsltDaysNull() As Boolean
            Return Me.IsNull("ltDays")
        End Function

        Public Function IsskDaysNull() As Boolean
            Return Me.IsNull("skDays")
        End Function

        Public Function IsswDaysNull() As Boolean
            Return Me.IsNull("swDays")
        End Function

    End Class

    Partial Public Class EmailSettingsDataTable
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Allowps", GetType(Boolean), "AuthHost", GetType(String), "AuthLogin", GetType(Boolean), "DefaultFax", GetType(Boolean), "Email", GetType(String), "EmailPass", GetType(String), "EmailPort", GetType(Integer), "EmailServerAddress", GetType(String), "EmailUserName", GetType(String), "Fax", GetType(String), "FaxMsg", GetType(String), "FaxPass", GetType(Boolean), "FaxSub", GetType(String), "FaxSvr", GetType(String), "ID", GetType(Integer), "LastDateReceived", GetType(Date), "LastMail", GetType(Boolean), "MailSignature", GetType(Boolean), "NetPhone", GetType(String), "Netzip", GetType(String), "OwnerID", GetType(String), "Partner", GetType(String), "Password", GetType(String), "Phone", GetType(String), "PortNumber", GetType(String), "ProcessingSMS", GetType(String), "SMTPAddress", GetType(String), "SMTPPort", GetType(String), "SmtpPass", GetType(String), "SmtpUser", GetType(String), "UseEmail", GetType(Boolean), "UsePlain", GetType(Boolean), "UseSecureEmail", GetType(Boolean), "UserName", GetType(Boolean), "UsesSSL", GetType(Boolean), "automatic_login", GetType(Boolean), "port", GetType(String), "pwd", GetType(String), "smtp", GetType(String), "smtp_email_subject", GetType(String), "user", GetType(String))
            SetIdentity(Me.Columns("ID"))
        End Sub

        Private Sub CreateColumns()
            Me.InitVars()
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As EmailSettingsRow
            Get
                Return CType(Me.Rows(index), EmailSettingsRow)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmailSettingsDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmailSettingsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmailSettingsRow)
        End Function

    End Class

    Partial Public Class EmailSettingsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Email() As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set(ByVal value As String)
                Me("Email") = value
            End Set
        End Property

        Public Property NetPhone() As String
            Get
                Return CType(Me("NetPhone"), String)
            End Get
            Set(ByVal value As String)
                Me("NetPhone") = value
            End Set
        End Property

        Public Property Netzip() As String
            Get
                Return CType(Me("Netzip"), String)
            End Get
            Set(ByVal value As String)
                Me("Netzip") = value
            End Set
        End Property

        Public Property port() As String
            Get
                Return CType(Me("port"), String)
            End Get
            Set(ByVal value As String)
                Me("port") = value
            End Set
        End Property

        Public Property pwd() As String
            Get
                Return CType(Me("pwd"), String)
            End Get
            Set(ByVal value As String)
                Me("pwd") = value
            End Set
        End Property

        Public Property smtp() As String
            Get
                Return CType(Me("smtp"), String)
            End Get
            Set(ByVal value As String)
                Me("smtp") = value
            End Set
        End Property

        Public Property user() As String
            Get
                Return CType(Me("user"), String)
            End Get
            Set(ByVal value As String)
                Me("user") = value
            End Set
        End Property

        Public Function IsEmailNull() As Boolean
            Return Me.IsNull("Email")
        End Function

        Public Function IsportNull() As Boolean
            Return Me.IsNull("port")
        End Function

        Public Function IspwdNull() As Boolean
            Return Me.IsNull("pwd")
        End Function

        Public Function IssmtpNull() As Boolean
            Return Me.IsNull("smtp")
        End Function

        Public Function IsuserNull() As Boolean
            Return Me.IsNull("user")
        End Function

    End Class

    Partial Public Class EmailTemplateDataTable
        Inherits TypedTable(Of EmailTemplateRow)

        Public Sub New()
            Me.TableName = "EmailTemplate"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "ID", GetType(Integer), "confirm", GetType(String), "reminder", GetType(String), "bday", GetType(String), "bdayafter", GetType(String), "welcome_msg", GetType(String), "thankyou", GetType(String), "longtime", GetType(String))
            SetIdentity(Me.Columns("ID"))
        End Sub

    End Class

    Partial Public Class EmailTemplateRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class ApptDataTable
        Inherits TypedTable(Of ApptRow)

        Public Sub New()
            Me.TableName = "Appt"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "AppDateTime", GetType(Date), "ApptDate", GetType(Date), "ApptID", GetType(Integer), "ApptType", GetType(String), "Client_ID", GetType(Integer), "CreateDate", GetType(Date), "Day_Date", GetType(Date), "EditDate", GetType(Date), "EdittedBy", GetType(String), "Emp_ID", GetType(Integer), "Facility_ID", GetType(Integer), "Facility_Name", GetType(String), "Firstin", GetType(Date), "IsPackagePart", GetType(Boolean), "IsStandingApp", GetType(Boolean), "Notes", GetType(String), "OrigEntryBy", GetType(String), "PackagePart_ID", GetType(Integer), "ParentAppt", GetType(Integer), "Service_ID", GetType(Integer), "Status", GetType(Integer), "duration", GetType(Integer), "uid", GetType(Integer))
            SetIdentity(Me.Columns("uid"))
        End Sub

        Public Overloads Sub AddApptRow(ByVal row As ApptRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewApptRow() As ApptRow
            Return CType(Me.NewRow(), ApptRow)
        End Function

    End Class

    Partial Public Class ApptRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ApptDate() As Date
            Get
                Return CType(Me("ApptDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ApptDate") = value
            End Set
        End Property

        Public Property ApptType() As String
            Get
                Return CType(Me("ApptType"), String)
            End Get
            Set(ByVal value As String)
                Me("ApptType") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property CreateDate() As Date
            Get
                Return CType(Me("CreateDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("CreateDate") = value
            End Set
        End Property

        Public Property EditDate() As Date
            Get
                Return CType(Me("EditDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("EditDate") = value
            End Set
        End Property

        Public Property EdittedBy() As String
            Get
                Return CType(Me("EdittedBy"), String)
            End Get
            Set(ByVal value As String)
                Me("EdittedBy") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property Facility_ID() As Integer
            Get
                Return CType(Me("Facility_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Facility_ID") = value
            End Set
        End Property

        Public Property Facility_Name() As String
            Get
                Return CType(Me("Facility_Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Facility_Name") = value
            End Set
        End Property

        Public Property Firstin() As Date
            Get
                Return CType(Me("Firstin"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Firstin") = value
            End Set
        End Property

        Public Property IsPackagePart() As Boolean
            Get
                Return CType(Me("IsPackagePart"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsPackagePart") = value
            End Set
        End Property

        Public Property IsStandingApp() As Boolean
            Get
                Return CType(Me("IsStandingApp"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsStandingApp") = value
            End Set
        End Property

        Public Property Notes() As String
            Get
                Return CType(Me("Notes"), String)
            End Get
            Set(ByVal value As String)
                Me("Notes") = value
            End Set
        End Property

        Public Property OrigEntryBy() As String
            Get
                Return CType(Me("OrigEntryBy"), String)
            End Get
            Set(ByVal value As String)
                Me("OrigEntryBy") = value
            End Set
        End Property

        Public Property PackagePart_ID() As Integer
            Get
                Return CType(Me("PackagePart_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PackagePart_ID") = value
            End Set
        End Property

        Public Property ParentAppt() As Integer
            Get
                Return CType(Me("ParentAppt"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ParentAppt") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return CType(Me("Status"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Status") = value
            End Set
        End Property

        Public Property duration() As Integer
            Get
                Return CType(Me("duration"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("duration") = value
            End Set
        End Property

        Public Property uid() As Integer
            Get
                Return CType(Me("uid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("uid") = value
            End Set
        End Property

        Public Function IsApptDateNull() As Boolean
            Return Me.IsNull("ApptDate")
        End Function

        Public Function IsApptTypeNull() As Boolean
            Return Me.IsNull("ApptType")
        End Function

        Public Function IsEditDateNull() As Boolean
            Return Me.IsNull("EditDate")
        End Function

        Public Function IsFacility_IDNull() As Boolean
            Return Me.IsNull("Facility_ID")
        End Function

        Public Function IsPackagePart_IDNull() As Boolean
            Return Me.IsNull("PackagePart_ID")
        End Function

        Public Function IsParentApptNull() As Boolean
            Return Me.IsNull("ParentAppt")
        End Function

        Public Function IsStatusNull() As Boolean
            Return Me.IsNull("Status")
        End Function

    End Class

    Partial Public Class ApptEmailDataTable
        Public Sub New()
            Me.TableName = "ApptEmail"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "ApptDate", GetType(Date), "ApptID", GetType(Integer), "Area3", GetType(String), "ClientName", GetType(String), "Client_ID", GetType(Integer), "Comments", GetType(String), "CreateDate", GetType(Date), "Day_Date", GetType(Date), "DelDate", GetType(Date), "Description", GetType(String), "ESymbol", GetType(String), "Email", GetType(String), "Employee", GetType(String), "Fname", GetType(String), "Id", GetType(Integer), "LastIn", GetType(Date), "Lname", GetType(String), "Name", GetType(String), "OrigEntryBy", GetType(String), "OrigEntryByEmp", GetType(String), "Phone3", GetType(String), "Status", GetType(String), "UseSMS", GetType(Boolean), "duration", GetType(Integer), "pdesc", GetType(String), "sequence", GetType(String), "uid", GetType(Integer))
            SetIdentity(Me.Columns("ApptID"))
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ApptEmailRow
            Get
                Return CType(Me.Rows(index), ApptEmailRow)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ApptEmailDataTable()
        End Function

        Public Overloads Sub AddApptEmailRow(ByVal row As ApptEmailRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Sub AddRow(ByVal row As ApptEmailRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewApptEmailRow() As ApptEmailRow
            Return CType(Me.NewRow(), ApptEmailRow)
        End Function

    End Class

    Partial Public Class ApptEmailRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ApptDate() As Date
            Get
                Return CType(Me("ApptDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ApptDate") = value
            End Set
        End Property

        Public Property Area3() As String
            Get
                Return CType(Me("Area3"), String)
            End Get
            Set(ByVal value As String)
                Me("Area3") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property CreateDate() As Date
            Get
                Return CType(Me("CreateDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("CreateDate") = value
            End Set
        End Property

        Public Property DelDate() As Date
            Get
                Return CType(Me("DelDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DelDate") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property ESymbol() As String
            Get
                Return CType(Me("ESymbol"), String)
            End Get
            Set(ByVal value As String)
                Me("ESymbol") = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set(ByVal value As String)
                Me("Email") = value
            End Set
        End Property

        Public Property Fname() As String
            Get
                Return CType(Me("Fname"), String)
            End Get
            Set(ByVal value As String)
                Me("Fname") = value
            End Set
        End Property

        Public Property LastIn() As Date
            Get
                Return CType(Me("LastIn"), Date)
            End Get
            Set(ByVal value As Date)
                Me("LastIn") = value
            End Set
        End Property

        Public Property Lname() As String
            Get
                Return CType(Me("Lname"), String)
            End Get
            Set(ByVal value As String)
                Me("Lname") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property OrigEntryBy() As String
            Get
                Return CType(Me("OrigEntryBy"), String)
            End Get
            Set(ByVal value As String)
                Me("OrigEntryBy") = value
            End Set
        End Property

        Public Property OrigEntryByEmp() As String
            Get
                Return CType(Me("OrigEntryByEmp"), String)
            End Get
            Set(ByVal value As String)
                Me("OrigEntryByEmp") = value
            End Set
        End Property

        Public Property Phone3() As String
            Get
                Return CType(Me("Phone3"), String)
            End Get
            Set(ByVal value As String)
                Me("Phone3") = value
            End Set
        End Property

        Public Property UseSMS() As Boolean
            Get
                Return CType(Me("UseSMS"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UseSMS") = value
            End Set
        End Property

        Public Property duration() As Integer
            Get
                Return CType(Me("duration"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("duration") = value
            End Set
        End Property

        Public Property pdesc() As String
            Get
                If Me.IsNull("pdesc") Then Return String.Empty
                Return CType(Me("pdesc"), String)
            End Get
            Set(ByVal value As String)
                Me("pdesc") = value
            End Set
        End Property

        Public Property sequence() As String
            Get
                Return CType(Me("sequence"), String)
            End Get
            Set(ByVal value As String)
                Me("sequence") = value
            End Set
        End Property

        Public Property uid() As Integer
            Get
                Return CType(Me("uid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("uid") = value
            End Set
        End Property

        Public Function IsArea3Null() As Boolean
            Return Me.IsNull("Area3")
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull("Description")
        End Function

        Public Function IsEmailNull() As Boolean
            Return Me.IsNull("Email")
        End Function

        Public Function IsLastInNull() As Boolean
            Return Me.IsNull("LastIn")
        End Function

        Public Function IsPhone3Null() As Boolean
            Return Me.IsNull("Phone3")
        End Function

        Public Function IssequenceNull() As Boolean
            Return Me.IsNull("sequence")
        End Function

    End Class

    Partial Public Class KeyTable
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub AddPlainColumns()
            AddColumns(Me)
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            Me.AddPlainColumns()
        End Sub

    End Class

    Partial Public Class KeyRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class EmpCommisionDataTable
        Inherits TypedTable(Of EmpCommisionRow)

        Public Sub New()
            Me.TableName = "EmpCommision"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "BoothRental", GetType(Decimal), "Emp_ID", GetType(Integer), "ItemType", GetType(Integer), "MiscDeduct", GetType(Decimal), "Name", GetType(String), "PreDiscountTotal", GetType(Decimal), "RetailCommision", GetType(Decimal), "RetailTotal", GetType(Decimal), "ServiceCommision", GetType(Decimal), "ServiceTotal", GetType(Decimal), "Surcharge", GetType(Decimal), "SurchargePct", GetType(Decimal), "Tips", GetType(Decimal), "TotalAmount", GetType(Decimal), "TotalSurcharge", GetType(Decimal), "TotalTips", GetType(Decimal))
        End Sub

        Public Overloads Function AddEmpCommision(ByVal Emp_ID As Integer, ByVal Name As String, ByVal ItemType As Integer, ByVal TotalAmount As Decimal, ByVal PreDiscountTotal As Decimal, ByVal ServiceTotal As Decimal, ByVal RetailTotal As Decimal, ByVal RetailCommision As Decimal, ByVal BoothRental As Decimal, ByVal MiscDeduct As Decimal, ByVal ServiceCommision As Decimal, ByVal Tips As Decimal, ByVal Surcharge As Decimal, ByVal SurchargePct As Decimal, ByVal TotalSurcharge As Decimal, ByVal TotalTips As Decimal) As EmpCommisionRow
            Dim row As EmpCommisionRow = CType(Me.NewRow(), EmpCommisionRow)
            row("Emp_ID") = Emp_ID
            row("Name") = Name
            row("ItemType") = ItemType
            row("TotalAmount") = TotalAmount
            row("PreDiscountTotal") = PreDiscountTotal
            row("ServiceTotal") = ServiceTotal
            row("RetailTotal") = RetailTotal
            row("RetailCommision") = RetailCommision
            row("BoothRental") = BoothRental
            row("MiscDeduct") = MiscDeduct
            row("ServiceCommision") = ServiceCommision
            row("Tips") = Tips
            row("Surcharge") = Surcharge
            row("SurchargePct") = SurchargePct
            row("TotalSurcharge") = TotalSurcharge
            row("TotalTips") = TotalTips
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    Partial Public Class EmpCommisionRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property BoothRental() As Decimal
            Get
                Return CType(Me("BoothRental"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("BoothRental") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property ItemType() As Integer
            Get
                Return CType(Me("ItemType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ItemType") = value
            End Set
        End Property

        Public Property MiscDeduct() As Decimal
            Get
                Return CType(Me("MiscDeduct"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("MiscDeduct") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property PreDiscountTotal() As Decimal
            Get
                Return CType(Me("PreDiscountTotal"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PreDiscountTotal") = value
            End Set
        End Property

        Public Property RetailCommision() As Decimal
            Get
                Return CType(Me("RetailCommision"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RetailCommision") = value
            End Set
        End Property

        Public Property RetailTotal() As Decimal
            Get
                Return CType(Me("RetailTotal"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RetailTotal") = value
            End Set
        End Property

        Public Property ServiceCommision() As Decimal
            Get
                Return CType(Me("ServiceCommision"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ServiceCommision") = value
            End Set
        End Property

        Public Property ServiceTotal() As Decimal
            Get
                Return CType(Me("ServiceTotal"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ServiceTotal") = value
            End Set
        End Property

        Public Property Surcharge() As Decimal
            Get
                Return CType(Me("Surcharge"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Surcharge") = value
            End Set
        End Property

        Public Property SurchargePct() As Decimal
            Get
                Return CType(Me("SurchargePct"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SurchargePct") = value
            End Set
        End Property

        Public Property Tips() As Decimal
            Get
                Return CType(Me("Tips"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Tips") = value
            End Set
        End Property

        Public Property TotalAmount() As Decimal
            Get
                Return CType(Me("TotalAmount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TotalAmount") = value
            End Set
        End Property

        Public Property TotalSurcharge() As Decimal
            Get
                Return CType(Me("TotalSurcharge"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TotalSurcharge") = value
            End Set
        End Property

        Public Function IsSurchargeNull() As Boolean
            Return Me.IsNull("Surcharge")
        End Function

        Public Function IsSurchargePctNull() As Boolean
            Return Me.IsNull("SurchargePct")
        End Function

    End Class

    Partial Public Class TxnDataTable
        Inherits TypedTable(Of TxnRow)

        Public Sub New()
            Me.TableName = "Txn"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "Account", GetType(Decimal), "Acct", GetType(String), "Amount", GetType(Decimal), "AmountTendered", GetType(Decimal), "AppliedToTip", GetType(Decimal), "AuthCode", GetType(String), "Branch_ID", GetType(Integer), "CC", GetType(Decimal), "CCApplied", GetType(Decimal), "CCSurcharge", GetType(Decimal), "Cardnumber", GetType(String), "Cash", GetType(Decimal), "CashApplied", GetType(Decimal), "CashDrawer", GetType(String), "Cashier", GetType(String), "Category", GetType(Decimal), "CertID", GetType(String), "Change", GetType(Integer), "ChangeAmount", GetType(Decimal), "ChargeApplied", GetType(Decimal), "Check", GetType(Decimal), "CheckApplied", GetType(Decimal), "Client_ID", GetType(Integer), "CloseTime", GetType(String), "Comments", GetType(String), "Coupon", GetType(Decimal), "CustID", GetType(Integer), "Customer", GetType(String), "Department", GetType(String), "Description", GetType(String), "Disc4", GetType(Decimal), "Discount", GetType(Decimal), "EntryEmployee", GetType(String), "EntryEmployeeName", GetType(String), "Gift", GetType(String), "GiftCert", GetType(Decimal), "OnAccount", GetType(Decimal), "OpenEmployee", GetType(Date), "OpenTime", GetType(Integer), "OtherApplied", GetType(Decimal), "PCopy", GetType(String), "PTerminal", GetType(String), "Password", GetType(String), "Points", GetType(Decimal), "PointsUsed", GetType(Decimal), "PrePaid", GetType(Integer), "PrePaidAmt", GetType(Integer), "PrePayment", GetType(Decimal), "PrepayUsed", GetType(Decimal), "ReferenceID", GetType(String), "SortDate", GetType(Date), "Surcharge", GetType(Decimal), "TenderType", GetType(String), "Tendered", GetType(Decimal), "TicketNumber", GetType(String), "Tip", GetType(Boolean), "TipTotal", GetType(Integer), "Tips", GetType(Decimal), "Total", GetType(Decimal), "TxnDate", GetType(Date), "TxnID", GetType(Integer), "TxnNum", GetType(Integer), "TxnTime", GetType(Date), "TxnType", GetType(Integer), "Txn_PayClientID", GetType(Integer), "UpdateTime", GetType(String), "VoucherApplied", GetType(Decimal), "WebStat", GetType(String))
            SetIdentity(Me.Columns("TxnID"))
        End Sub

        Public ReadOnly Property TxnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.Columns("TxnID")
            End Get
        End Property

        Public Overloads Sub AddTxnRow(ByVal row As TxnRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewTxnRow() As TxnRow
            Return CType(Me.NewRow(), TxnRow)
        End Function

    End Class

    Partial Public Class TxnRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property AmountTendered() As Decimal
            Get
                Return CType(Me("AmountTendered"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AmountTendered") = value
            End Set
        End Property

        Public Property AppliedToTip() As Decimal
            Get
                Return CType(Me("AppliedToTip"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AppliedToTip") = value
            End Set
        End Property

        Public Property CC() As Decimal
            Get
                Return CType(Me("CC"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CC") = value
            End Set
        End Property

        Public Property CCSurcharge() As Decimal
            Get
                Return CType(Me("CCSurcharge"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CCSurcharge") = value
            End Set
        End Property

        Public Property Cash() As Decimal
            Get
                Return CType(Me("Cash"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Cash") = value
            End Set
        End Property

        Public Property Change() As Integer
            Get
                Return CType(Me("Change"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Change") = value
            End Set
        End Property

        Public Property Check() As Decimal
            Get
                Return CType(Me("Check"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Check") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property Coupon() As Decimal
            Get
                Return CType(Me("Coupon"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Coupon") = value
            End Set
        End Property

        Public Property Department() As String
            Get
                Return CType(Me("Department"), String)
            End Get
            Set(ByVal value As String)
                Me("Department") = value
            End Set
        End Property

        Public Property EntryEmployee() As String
            Get
                Return CType(Me("EntryEmployee"), String)
            End Get
            Set(ByVal value As String)
                Me("EntryEmployee") = value
            End Set
        End Property

        Public Property EntryEmployeeName() As String
            Get
                Return CType(Me("EntryEmployeeName"), String)
            End Get
            Set(ByVal value As String)
                Me("EntryEmployeeName") = value
            End Set
        End Property

        Public Property Gift() As String
            Get
                Return CType(Me("Gift"), String)
            End Get
            Set(ByVal value As String)
                Me("Gift") = value
            End Set
        End Property

        Public Property OnAccount() As Decimal
            Get
                Return CType(Me("OnAccount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("OnAccount") = value
            End Set
        End Property

        Public Property Points() As Decimal
            Get
                Return CType(Me("Points"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Points") = value
            End Set
        End Property

        Public Property PointsUsed() As Decimal
            Get
                Return CType(Me("PointsUsed"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PointsUsed") = value
            End Set
        End Property

        Public Property SortDate() As Date
            Get
                Return CType(Me("SortDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("SortDate") = value
            End Set
        End Property

        Public Property TicketNumber() As String
            Get
                Return CType(Me("TicketNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("TicketNumber") = value
            End Set
        End Property

        Public Property Tips() As Decimal
            Get
                Return CType(Me("Tips"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Tips") = value
            End Set
        End Property

        Public Property TxnDate() As Date
            Get
                Return CType(Me("TxnDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("TxnDate") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

        Public Property WebStat() As String
            Get
                Return CType(Me("WebStat"), String)
            End Get
            Set(ByVal value As String)
                Me("WebStat") = value
            End Set
        End Property

        Public Function IsAppliedToTipNull() As Boolean
            Return Me.IsNull("AppliedToTip")
        End Function

        Public Function IsCCNull() As Boolean
            Return Me.IsNull("CC")
        End Function

        Public Function IsCCSurchargeNull() As Boolean
            Return Me.IsNull("CCSurcharge")
        End Function

        Public Function IsCashNull() As Boolean
            Return Me.IsNull("Cash")
        End Function

        Public Function IsCheckNull() As Boolean
            Return Me.IsNull("Check")
        End Function

        Public Function IsCouponNull() As Boolean
            Return Me.IsNull("Coupon")
        End Function

        Public Function IsEntryEmployeeNull() As Boolean
            Return Me.IsNull("EntryEmployee")
        End Function

        Public Function IsGiftNull() As Boolean
            Return Me.IsNull("Gift")
        End Function

        Public Function IsOnAccountNull() As Boolean
            Return Me.IsNull("OnAccount")
        End Function

        Public Function IsPointsUsedNull() As Boolean
            Return Me.IsNull("PointsUsed")
        End Function

    End Class

    Partial Public Class PrinterPrefsDataTable
        Inherits TypedTable(Of PrinterPrefsRow)

        Public Sub New()
            Me.TableName = "PrinterPrefs"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "AutoPrint", GetType(Boolean), "ComPort", GetType(String), "ComputerName", GetType(String), "ConnectionID", GetType(Integer), "CopyCount", GetType(Integer), "CreditReceiptFooter", GetType(Byte()), "ForcePage", GetType(Boolean), "HasDrawer", GetType(Boolean), "HasPrinter", GetType(Boolean), "HasSerialCash", GetType(Boolean), "IsPos58", GetType(Boolean), "LogoAlign", GetType(Integer), "LogoFile", GetType(String), "LogoHeight", GetType(Decimal), "LogoWidth", GetType(String), "NextApptFooter", GetType(String), "NextApptHeader", GetType(String), "PrintLogo", GetType(Boolean), "PrinterName", GetType(String), "ReceiptFooter", GetType(String), "ReceiptFooterMessage", GetType(String), "ReceiptHeader", GetType(String), "ReceiptWidth", GetType(Boolean), "Sequence", GetType(String), "ShowCompanyName", GetType(Boolean), "ShowNextAppt", GetType(Boolean))
        End Sub

    End Class

    Partial Public Class PrinterPrefsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ApptFoot() As String
            Get
                Return CType(Me("NextApptFooter"), String)
            End Get
            Set(ByVal value As String)
                Me("NextApptFooter") = value
            End Set
        End Property

        Public Property ApptHead() As String
            Get
                Return CType(Me("NextApptHeader"), String)
            End Get
            Set(ByVal value As String)
                Me("NextApptHeader") = value
            End Set
        End Property

        Public Property AutoPrint() As Boolean
            Get
                Return CType(Me("AutoPrint"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoPrint") = value
            End Set
        End Property

        Public Property ComPort() As String
            Get
                Return CType(Me("ComPort"), String)
            End Get
            Set(ByVal value As String)
                Me("ComPort") = value
            End Set
        End Property

        Public Property Copies() As Integer
            Get
                Return CType(Me("CopyCount"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CopyCount") = value
            End Set
        End Property

        Public Property Footer() As String
            Get
                Return CType(Me("ReceiptFooter"), String)
            End Get
            Set(ByVal value As String)
                Me("ReceiptFooter") = value
            End Set
        End Property

        Public Property ForcePage() As Boolean
            Get
                Return CType(Me("ForcePage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ForcePage") = value
            End Set
        End Property

        Public Property HasCashDrawer() As Boolean
            Get
                Return CType(Me("HasDrawer"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HasDrawer") = value
            End Set
        End Property

        Public Property HasPrinter() As Boolean
            Get
                Return CType(Me("HasPrinter"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HasPrinter") = value
            End Set
        End Property

        Public Property HasSerialCash() As Boolean
            Get
                Return CType(Me("HasSerialCash"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HasSerialCash") = value
            End Set
        End Property

        Public Property Header() As String
            Get
                Return CType(Me("ReceiptHeader"), String)
            End Get
            Set(ByVal value As String)
                Me("ReceiptHeader") = value
            End Set
        End Property

        Public Property LogoAlign() As Integer
            Get
                Return CType(Me("LogoAlign"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LogoAlign") = value
            End Set
        End Property

        Public Property LogoFile() As String
            Get
                Return CType(Me("LogoFile"), String)
            End Get
            Set(ByVal value As String)
                Me("LogoFile") = value
            End Set
        End Property

        Public Property LogoHeight() As Decimal
            Get
                Return CType(Me("LogoHeight"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("LogoHeight") = value
            End Set
        End Property

        Public Property NextAppt() As Boolean
            Get
                Return CType(Me("ShowNextAppt"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowNextAppt") = value
            End Set
        End Property

        Public Property POS58() As Boolean
            Get
                Return CType(Me("IsPos58"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsPos58") = value
            End Set
        End Property

        Public Property POS582() As Boolean
            Get
                Return CType(Me("ReceiptWidth"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ReceiptWidth") = value
            End Set
        End Property

        Public Property PrintLogo() As Boolean
            Get
                Return CType(Me("PrintLogo"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PrintLogo") = value
            End Set
        End Property

        Public Property PrinterName() As String
            Get
                Return CType(Me("PrinterName"), String)
            End Get
            Set(ByVal value As String)
                Me("PrinterName") = value
            End Set
        End Property

        Public Property Sequence() As String
            Get
                Return CType(Me("Sequence"), String)
            End Get
            Set(ByVal value As String)
                Me("Sequence") = value
            End Set
        End Property

        Public Property Upsell() As String
            Get
                Return CType(Me("ReceiptFooterMessage"), String)
            End Get
            Set(ByVal value As String)
                Me("ReceiptFooterMessage") = value
            End Set
        End Property

        Public Function IsAutoPrintNull() As Boolean
            Return Me.IsNull("AutoPrint")
        End Function

        Public Function IsComPortNull() As Boolean
            Return Me.IsNull("ComPort")
        End Function

        Public Function IsCopiesNull() As Boolean
            Return Me.IsNull("CopyCount")
        End Function

        Public Function IsForcePageNull() As Boolean
            Return Me.IsNull("ForcePage")
        End Function

        Public Function IsHasCashDrawerNull() As Boolean
            Return Me.IsNull("HasDrawer")
        End Function

        Public Function IsHasPrinterNull() As Boolean
            Return Me.IsNull("HasPrinter")
        End Function

        Public Function IsHasSerialCashNull() As Boolean
            Return Me.IsNull("HasSerialCash")
        End Function

        Public Function IsPOS58Null() As Boolean
            Return Me.IsNull("IsPos58")
        End Function

        Public Function IsPOS582Null() As Boolean
            Return Me.IsNull("ReceiptWidth")
        End Function

        Public Function IsLogoFileNull() As Boolean
            Return Me.IsNull("LogoFile")
        End Function

        Public Function IsPrintLogoNull() As Boolean
            Return Me.IsNull("PrintLogo")
        End Function

        Public Function IsPrinterNameNull() As Boolean
            Return Me.IsNull("PrinterName")
        End Function

        Public Function IsSequenceNull() As Boolean
            Return Me.IsNull("Sequence")
        End Function

    End Class

    Partial Public Class EmpScheduleDataTable
        Inherits TypedTable(Of EmpScheduleRow)

        Public Sub New()
            Me.TableName = "EmpSchedule"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Addition_ID", GetType(Integer), "ApptDate", GetType(Date), "Appt_Type", GetType(String), "Emp_ID", GetType(Integer), "Notes", GetType(String), "SchType", GetType(Integer), "StartDate", GetType(Date), "Status", GetType(String), "duration", GetType(Integer), "uid", GetType(Integer))
            SetIdentity(Me.Columns("uid"))
        End Sub

        Public Overloads Sub AddEmpScheduleRow(ByVal row As EmpScheduleRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewEmpScheduleRow() As EmpScheduleRow
            Return CType(Me.NewRow(), EmpScheduleRow)
        End Function

    End Class

    Partial Public Class EmpScheduleRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ApptDate() As Date
            Get
                Return CType(Me("ApptDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ApptDate") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property Notes() As String
            Get
                Return CType(Me("Notes"), String)
            End Get
            Set(ByVal value As String)
                Me("Notes") = value
            End Set
        End Property

        Public Property SchType() As Integer
            Get
                Return CType(Me("SchType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SchType") = value
            End Set
        End Property

        Public Property StartDate() As Date
            Get
                Return CType(Me("StartDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("StartDate") = value
            End Set
        End Property

        Public Property duration() As Integer
            Get
                Return CType(Me("duration"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("duration") = value
            End Set
        End Property

        Public Property uid() As Integer
            Get
                Return CType(Me("uid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("uid") = value
            End Set
        End Property

        Public Function IsSchTypeNull() As Boolean
            Return Me.IsNull("SchType")
        End Function

        Public Function IsdurationNull() As Boolean
            Return Me.IsNull("duration")
        End Function

    End Class

    Partial Public Class CashDrawerDataTable
        Inherits TypedTable(Of CashDrawerRow)

        Public Sub New()
            Me.TableName = "CashDrawer"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Amount", GetType(Decimal), "AmountIn", GetType(Decimal), "AmountOut", GetType(Decimal), "AmountPOA", GetType(Decimal), "AuthCode", GetType(String), "CC", GetType(Decimal), "Cash", GetType(Decimal), "Check", GetType(Decimal), "ClientName", GetType(String), "Client_ID", GetType(Integer), "Code", GetType(Integer), "CodeName", GetType(String), "Date", GetType(Date), "Emp_ID", GetType(Integer), "ID", GetType(Integer), "InternalUseOnly", GetType(String), "Operation", GetType(String), "Reason", GetType(String), "ReceiptNo", GetType(String), "ReferenceID", GetType(String), "UID", GetType(Integer), "cashref", GetType(String), "chkn", GetType(String), "cid", GetType(Integer), "closedate", GetType(Date))
            SetIdentity(Me.Columns("ID"))
        End Sub

    End Class

    Partial Public Class CashDrawerRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property AmountIn() As Decimal
            Get
                Return CType(Me("AmountIn"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AmountIn") = value
            End Set
        End Property

        Public Property AmountOut() As Decimal
            Get
                Return CType(Me("AmountOut"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AmountOut") = value
            End Set
        End Property

        Public Property AuthCode() As String
            Get
                Return CType(Me("AuthCode"), String)
            End Get
            Set(ByVal value As String)
                Me("AuthCode") = value
            End Set
        End Property

        Public Property CC() As Decimal
            Get
                Return CType(Me("CC"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CC") = value
            End Set
        End Property

        Public Property Cash() As Decimal
            Get
                Return CType(Me("Cash"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Cash") = value
            End Set
        End Property

        Public Property Check() As Decimal
            Get
                Return CType(Me("Check"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Check") = value
            End Set
        End Property

        Public Property ClientName() As String
            Get
                Return CType(Me("ClientName"), String)
            End Get
            Set(ByVal value As String)
                Me("ClientName") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property Code() As Integer
            Get
                Return CType(Me("Code"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Code") = value
            End Set
        End Property

        Public Property CodeName() As String
            Get
                Return CType(Me("CodeName"), String)
            End Get
            Set(ByVal value As String)
                Me("CodeName") = value
            End Set
        End Property

        Public Property Operation() As String
            Get
                Return CType(Me("Operation"), String)
            End Get
            Set(ByVal value As String)
                Me("Operation") = value
            End Set
        End Property

        Public Property ReferenceID() As String
            Get
                Return CType(Me("ReferenceID"), String)
            End Get
            Set(ByVal value As String)
                Me("ReferenceID") = value
            End Set
        End Property

        Public Function IsAmountInNull() As Boolean
            Return Me.IsNull("AmountIn")
        End Function

        Public Function IsAmountOutNull() As Boolean
            Return Me.IsNull("AmountOut")
        End Function

    End Class

    Partial Public Class EmpWorkScheduleDataTable
        Inherits TypedTable(Of EmpWorkScheduleRow)

        Public Sub New()
            Me.TableName = "EmpWorkSchedule"
            Me.InitCertificateColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitCertificateColumns()
            AddColumns(Me, "DOW", GetType(Integer), "DayOff", GetType(Boolean), "EmpId", GetType(Integer), "Emp_ID", GetType(Integer), "EndMin", GetType(String), "StartMin", GetType(String))
        End Sub

    End Class

    Partial Public Class EmpWorkScheduleRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property DOW() As Integer
            Get
                Return CType(Me("DOW"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DOW") = value
            End Set
        End Property

        Public Property DayOff() As Boolean
            Get
                Return CType(Me("DayOff"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DayOff") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property EndMin() As String
            Get
                Return CType(Me("EndMin"), String)
            End Get
            Set(ByVal value As String)
                Me("EndMin") = value
            End Set
        End Property

        Public Property StartMin() As String
            Get
                Return CType(Me("StartMin"), String)
            End Get
            Set(ByVal value As String)
                Me("StartMin") = value
            End Set
        End Property

        Public Function IsEndMinNull() As Boolean
            Return Me.IsNull("EndMin")
        End Function

        Public Function IsStartMinNull() As Boolean
            Return Me.IsNull("StartMin")
        End Function

    End Class

    Partial Public Class EmpTimeClockDataTable
        Inherits TypedTable(Of EmpTimeClockRow)

        Public Sub New()
            Me.TableName = "EmpTimeClock"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "ClockTime", GetType(Date), "EmpName", GetType(String), "Emp_ID", GetType(Integer), "INorOut", GetType(String), "InTime", GetType(Date), "OUTuid", GetType(Integer), "OutTime", GetType(Date), "TotalTime", GetType(Integer), "TotalTimeDisplay", GetType(String), "uid", GetType(Integer))
        End Sub

        Public Overloads Sub AddEmpTimeClockRow(ByVal row As EmpTimeClockRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewEmpTimeClockRow() As EmpTimeClockRow
            Return CType(Me.NewRow(), EmpTimeClockRow)
        End Function

    End Class

    Partial Public Class EmpTimeClockRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ClockTime() As Date
            Get
                Return CType(Me("ClockTime"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ClockTime") = value
            End Set
        End Property

        Public Property EmpName() As String
            Get
                Return CType(Me("EmpName"), String)
            End Get
            Set(ByVal value As String)
                Me("EmpName") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property INorOut() As String
            Get
                Return CType(Me("INorOut"), String)
            End Get
            Set(ByVal value As String)
                Me("INorOut") = value
            End Set
        End Property

        Public Property InTime() As Date
            Get
                Return CType(Me("InTime"), Date)
            End Get
            Set(ByVal value As Date)
                Me("InTime") = value
            End Set
        End Property

        Public Property OUTuid() As Integer
            Get
                Return CType(Me("OUTuid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OUTuid") = value
            End Set
        End Property

        Public Property OutTime() As Date
            Get
                Return CType(Me("OutTime"), Date)
            End Get
            Set(ByVal value As Date)
                Me("OutTime") = value
            End Set
        End Property

        Public Property TotalTime() As Integer
            Get
                Return CType(Me("TotalTime"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TotalTime") = value
            End Set
        End Property

        Public Property TotalTimeDisplay() As String
            Get
                Return CType(Me("TotalTimeDisplay"), String)
            End Get
            Set(ByVal value As String)
                Me("TotalTimeDisplay") = value
            End Set
        End Property

        Public Property uid() As Integer
            Get
                Return CType(Me("uid"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("uid") = value
            End Set
        End Property

        Public Function IsClockTimeNull() As Boolean
            Return Me.IsNull("ClockTime")
        End Function

        Public Function IsOUTuidNull() As Boolean
            Return Me.IsNull("OUTuid")
        End Function

        Public Function IsOutTimeNull() As Boolean
            Return Me.IsNull("OutTime")
        End Function

        Public Function IsTotalTimeNull() As Boolean
            Return Me.IsNull("TotalTime")
        End Function

        Public Function IsuidNull() As Boolean
            Return Me.IsNull("uid")
        End Function

    End Class

    Partial Public Class CertDetailTable
        Inherits TypedTable(Of CertDetailRow)

        Public Sub New()
            Me.TableName = "CertDetailTable"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "Level", GetType(Integer), "Screen", GetType(String))
        End Sub

    End Class

    Partial Public Class CertDetailRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Level() As Integer
            Get
                Return CType(Me("Level"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Level") = value
            End Set
        End Property

        Public Property Screen() As String
            Get
                Return CType(Me("Screen"), String)
            End Get
            Set(ByVal value As String)
                Me("Screen") = value
            End Set
        End Property

    End Class

    Partial Public Class EmployeeAppointmentDataTable
        Inherits TypedTable(Of EmployeeAppointmentRow)

        Public Sub New()
            Me.TableName = "EmployeeAppointment"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "ApptDate", GetType(Date), "Description", GetType(String), "Emp_ID", GetType(Integer), "Fname", GetType(String), "Lname", GetType(String), "Name", GetType(String), "duration", GetType(Integer), "notes", GetType(String), "pdesc", GetType(String), "uid", GetType(Integer))
        End Sub

    End Class

    Partial Public Class EmployeeAppointmentRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ApptDate() As Date
            Get
                Return CType(Me("ApptDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ApptDate") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property Fname() As String
            Get
                Return CType(Me("Fname"), String)
            End Get
            Set(ByVal value As String)
                Me("Fname") = value
            End Set
        End Property

        Public Property Lname() As String
            Get
                Return CType(Me("Lname"), String)
            End Get
            Set(ByVal value As String)
                Me("Lname") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property duration() As Integer
            Get
                Return CType(Me("duration"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("duration") = value
            End Set
        End Property

        Public Property notes() As String
            Get
                Return CType(Me("notes"), String)
            End Get
            Set(ByVal value As String)
                Me("notes") = value
            End Set
        End Property

        Public Property pdesc() As String
            Get
                Return CType(Me("pdesc"), String)
            End Get
            Set(ByVal value As String)
                Me("pdesc") = value
            End Set
        End Property

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull("Description")
        End Function

    End Class

    Partial Public Class ExpensesDataTable
        Inherits TypedTable(Of ExpensesRow)

        Public Sub New()
            Me.TableName = "Expenses"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "Client_ID", GetType(Integer), "Expense", GetType(Decimal), "ItemType", GetType(Integer))
        End Sub

    End Class

    Partial Public Class ExpensesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Expense() As Decimal
            Get
                Return CType(Me("Expense"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Expense") = value
            End Set
        End Property

        Public Property ItemType() As Integer
            Get
                Return CType(Me("ItemType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ItemType") = value
            End Set
        End Property

    End Class

    Partial Public Class VisitsDataTable
        Inherits TypedTable(Of VisitsRow)

        Public Sub New()
            Me.TableName = "Visits"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "Client_ID", GetType(Integer), "Visits", GetType(String))
        End Sub

    End Class

    Partial Public Class VisitsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Visits() As String
            Get
                Return CType(Me("Visits"), String)
            End Get
            Set(ByVal value As String)
                Me("Visits") = value
            End Set
        End Property

        Public Function IsVisitsNull() As Boolean
            Return Me.IsNull("Visits")
        End Function

    End Class

    Partial Public Class EmpAptListingDataTable
        Inherits TypedTable(Of EmpAptListingRow)

        Public Sub New()
            Me.TableName = "EmpAptListing"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "Client", GetType(String), "Emp", GetType(String), "Notes", GetType(String), "Service", GetType(Decimal), "Tme", GetType(String))
        End Sub

        Public Overloads Sub AddEmpAptListingRow(ByVal row As EmpAptListingRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewEmpAptListingRow() As EmpAptListingRow
            Return CType(Me.NewRow(), EmpAptListingRow)
        End Function

    End Class

    Partial Public Class EmpAptListingRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Client() As String
            Get
                Return CType(Me("Client"), String)
            End Get
            Set(ByVal value As String)
                Me("Client") = value
            End Set
        End Property

        Public Property Emp() As String
            Get
                Return CType(Me("Emp"), String)
            End Get
            Set(ByVal value As String)
                Me("Emp") = value
            End Set
        End Property

        Public Property Notes() As String
            Get
                Return CType(Me("Notes"), String)
            End Get
            Set(ByVal value As String)
                Me("Notes") = value
            End Set
        End Property

        Public Property Service() As Decimal
            Get
                Return CType(Me("Service"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Service") = value
            End Set
        End Property

        Public Property Tme() As String
            Get
                Return CType(Me("Tme"), String)
            End Get
            Set(ByVal value As String)
                Me("Tme") = value
            End Set
        End Property

    End Class

    Partial Public Class CommisionPointsDataTable
        Inherits TypedTable(Of CommisionPointsRow)

        Public Sub New()
            Me.TableName = "CommisionPoints"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "PointsUsed", GetType(Decimal), "TxnID", GetType(Integer))
        End Sub

    End Class

    Partial Public Class CommisionPointsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property PointsUsed() As Decimal
            Get
                Return CType(Me("PointsUsed"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PointsUsed") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

    End Class

    Partial Public Class DailySalesDataTable
        Inherits TypedTable(Of DailySalesRow)

        Public Sub New()
            Me.TableName = "DailySales"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "CCFee", GetType(Decimal), "Retail", GetType(Decimal), "Service", GetType(Decimal), "Tips", GetType(Decimal), "TxnDate", GetType(Date))
        End Sub

        Public Overloads Sub AddDailySalesRow(ByVal row As DailySalesRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddDailySalesRow(ByVal TxnDate As Date, ByVal Service As Decimal, ByVal Retail As Decimal, ByVal Tips As Decimal, ByVal CCFee As Decimal) As DailySalesRow
            Dim row As DailySalesRow = CType(Me.NewRow(), DailySalesRow)
            row("TxnDate") = TxnDate
            row("Service") = Service
            row("Retail") = Retail
            row("Tips") = Tips
            row("CCFee") = CCFee
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    Partial Public Class DailySalesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property CCFee() As Decimal
            Get
                Return CType(Me("CCFee"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CCFee") = value
            End Set
        End Property

        Public Property Retail() As Decimal
            Get
                Return CType(Me("Retail"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Retail") = value
            End Set
        End Property

        Public Property Service() As Decimal
            Get
                Return CType(Me("Service"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Service") = value
            End Set
        End Property

        Public Property Tips() As Decimal
            Get
                Return CType(Me("Tips"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Tips") = value
            End Set
        End Property

    End Class

    Partial Public Class CashDrawerMgtDataTable
        Public Sub New()
            Me.TableName = "CashDrawerMgt"
            Me.AddPlainColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub AddPlainColumns()
            AddColumns(Me, "ActualCheckin", GetType(Decimal), "Addinfo", GetType(String), "BoothIn", GetType(Decimal), "C1000000_IN", GetType(Decimal), "C1000000_OUT", GetType(Decimal), "C100000_IN", GetType(Decimal), "C10000_IN", GetType(Decimal), "C1000_IN", GetType(Decimal), "C1000_OUT", GetType(Decimal), "C100_IN", GetType(Decimal), "C100_OUT", GetType(Decimal), "C10_OUT", GetType(Decimal), "CCIn", GetType(Decimal), "CCSurcharge", GetType(Decimal), "CashDrawerClose", GetType(Decimal), "CashDrawerMgtID", GetType(Integer), "CashIn", GetType(Decimal), "CashOut", GetType(Decimal), "CashSheetClosing", GetType(String), "CashSheetOpening", GetType(String), "CashTotal", GetType(Decimal), "CcChk", GetType(Decimal), "CcFee", GetType(Decimal), "CcTotal", GetType(Decimal), "CertSales", GetType(Decimal), "CheckIn", GetType(Decimal), "CheckOut", GetType(Decimal), "ChecksTotal", GetType(Decimal), "Client_ID", GetType(Integer), "CloseDate", GetType(Date), "Closed", GetType(Boolean), "Code", GetType(Integer), "CreditCardIn", GetType(Decimal), "DirtyCount", GetType(Decimal), "DrawerCount", GetType(Decimal), "ECash_IN", GetType(Decimal), "EndAmount", GetType(Decimal), "EnvelopeAmt", GetType(Decimal), "EodDate", GetType(String), "ExpectedTips", GetType(Decimal), "ExpectedTx", GetType(String), "GiftCardsSold", GetType(Decimal), "ID", GetType(Integer), "IsComplete", GetType(Boolean), "LoyCardsSold", GetType(Decimal), "NewCashIn", GetType(Decimal), "OnAccountIn", GetType(Decimal), "OpBy", GetType(String), "OpenAmount", GetType(Decimal), "OpenDate", GetType(Date), "OpeningBalance", GetType(Decimal), "OtherAdvance", GetType(Decimal), "Payment", GetType(Boolean), "PettyCashIn", GetType(Decimal), "PettyCashOut", GetType(Decimal), "PointsIn", GetType(Decimal), "Reconciled", GetType(Boolean), "RetailTax", GetType(Decimal), "RetailsTotal", GetType(Decimal), "SalaryPayout", GetType(Decimal), "SalesImported", GetType(String), "ServiceTax", GetType(Decimal), "ServicesTotal", GetType(Decimal), "Tips", GetType(Decimal), "TipsIn", GetType(Decimal), "TotalIn", GetType(Decimal), "Value", GetType(Integer), "VendorSales", GetType(Decimal))
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As CashDrawerMgtRow
            Get
                Return CType(Me.Rows(index), CashDrawerMgtRow)
            End Get
        End Property

        Public Overloads Sub AddCashDrawerMgtRow(ByVal row As CashDrawerMgtRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewCashDrawerMgtRow() As CashDrawerMgtRow
            Return CType(Me.NewRow(), CashDrawerMgtRow)
        End Function

    End Class

    Partial Public Class CashDrawerMgtRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Closed() As Boolean
            Get
                Return CType(Me("Closed"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Closed") = value
            End Set
        End Property

        Public Property OpenDate() As Date
            Get
                Return CType(Me("OpenDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("OpenDate") = value
            End Set
        End Property

    End Class

    Partial Public Class EODDataTable
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "CCIn", GetType(Decimal), "CCSurcharge", GetType(Decimal), "CashIn", GetType(Decimal), "CashOut", GetType(Decimal), "Checkin", GetType(Decimal), "CouponIn", GetType(String), "EODDate", GetType(Date), "GiftIn", GetType(String), "OnAccountIn", GetType(Decimal), "OpeningBalance", GetType(Decimal), "PointsIn", GetType(String), "SalaryPayout", GetType(Decimal))
        End Sub

        Private Sub InitClass()
            Me.InitVars()
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EODDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EODRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EODRow)
        End Function

        Public Overloads Sub AddEODRow(ByVal row As EODRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewEODRow() As EODRow
            Return CType(Me.NewRow(), EODRow)
        End Function

    End Class

    Partial Public Class EODRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property CCIn() As Decimal
            Get
                Return CType(Me("CCIn"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CCIn") = value
            End Set
        End Property

        Public Property CCSurcharge() As Decimal
            Get
                Return CType(Me("CCSurcharge"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CCSurcharge") = value
            End Set
        End Property

        Public Property CashIn() As Decimal
            Get
                Return CType(Me("CashIn"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CashIn") = value
            End Set
        End Property

        Public Property CashOut() As Decimal
            Get
                Return CType(Me("CashOut"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CashOut") = value
            End Set
        End Property

        Public Property Checkin() As Decimal
            Get
                Return CType(Me("Checkin"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Checkin") = value
            End Set
        End Property

        Public Property CouponIn() As String
            Get
                Return CType(Me("CouponIn"), String)
            End Get
            Set(ByVal value As String)
                Me("CouponIn") = value
            End Set
        End Property

        Public Property EODDate() As Date
            Get
                Return CType(Me("EODDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("EODDate") = value
            End Set
        End Property

        Public Property GiftIn() As String
            Get
                Return CType(Me("GiftIn"), String)
            End Get
            Set(ByVal value As String)
                Me("GiftIn") = value
            End Set
        End Property

        Public Property OnAccountIn() As Decimal
            Get
                Return CType(Me("OnAccountIn"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("OnAccountIn") = value
            End Set
        End Property

        Public Property PointsIn() As String
            Get
                Return CType(Me("PointsIn"), String)
            End Get
            Set(ByVal value As String)
                Me("PointsIn") = value
            End Set
        End Property

        Public Function IsCCInNull() As Boolean
            Return Me.IsNull("CCIn")
        End Function

        Public Function IsCCSurchargeNull() As Boolean
            Return Me.IsNull("CCSurcharge")
        End Function

        Public Function IsCashInNull() As Boolean
            Return Me.IsNull("CashIn")
        End Function

        Public Function IsCashOutNull() As Boolean
            Return Me.IsNull("CashOut")
        End Function

        Public Function IsCheckinNull() As Boolean
            Return Me.IsNull("Checkin")
        End Function

        Public Function IsCouponInNull() As Boolean
            Return Me.IsNull("CouponIn")
        End Function

        Public Function IsGiftInNull() As Boolean
            Return Me.IsNull("GiftIn")
        End Function

        Public Function IsOnAccountInNull() As Boolean
            Return Me.IsNull("OnAccountIn")
        End Function

        Public Function IsPointsInNull() As Boolean
            Return Me.IsNull("PointsIn")
        End Function

    End Class

    Partial Public Class EmailTextDataTable
        Inherits TypedTable(Of EmailTextRow)

        Public Sub New()
            Me.TableName = "EmailText"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "HtmlFile", GetType(String), "SubLine", GetType(String), "message", GetType(String))
        End Sub

    End Class

    Partial Public Class EmailTextRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property HtmlFile() As String
            Get
                Return CType(Me("HtmlFile"), String)
            End Get
            Set(ByVal value As String)
                Me("HtmlFile") = value
            End Set
        End Property

        Public Property SubLine() As String
            Get
                Return CType(Me("SubLine"), String)
            End Get
            Set(ByVal value As String)
                Me("SubLine") = value
            End Set
        End Property

        Public Property message() As String
            Get
                Return CType(Me("message"), String)
            End Get
            Set(ByVal value As String)
                Me("message") = value
            End Set
        End Property

    End Class

    Partial Public Class ChartDataDataTable
        Inherits TypedTable(Of ChartDataRow)

        Public Sub New()
            Me.TableName = "ChartData"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "Total0", GetType(Decimal), "Total1", GetType(Decimal), "Total2", GetType(Decimal), "Total3", GetType(Decimal), "Total4", GetType(Decimal))
        End Sub

    End Class

    Partial Public Class ChartDataRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Total0() As Decimal
            Get
                Return CType(Me("Total0"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Total0") = value
            End Set
        End Property

        Public Property Total1() As Decimal
            Get
                Return CType(Me("Total1"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Total1") = value
            End Set
        End Property

        Public Property Total2() As Decimal
            Get
                Return CType(Me("Total2"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Total2") = value
            End Set
        End Property

        Public Property Total3() As Decimal
            Get
                Return CType(Me("Total3"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Total3") = value
            End Set
        End Property

        Public Property Total4() As Decimal
            Get
                Return CType(Me("Total4"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Total4") = value
            End Set
        End Property

        Public Function IsTotal0Null() As Boolean
            Return Me.IsNull("Total0")
        End Function

        Public Function IsTotal1Null() As Boolean
            Return Me.IsNull("Total1")
        End Function

        Public Function IsTotal2Null() As Boolean
            Return Me.IsNull("Total2")
        End Function

        Public Function IsTotal3Null() As Boolean
            Return Me.IsNull("Total3")
        End Function

        Public Function IsTotal4Null() As Boolean
            Return Me.IsNull("Total4")
        End Function

    End Class

    Partial Public Class ClientReferralDataTable
        Inherits TypedTable(Of ClientReferralRow)

        Public Sub New()
            Me.TableName = "ClientReferral"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "ClientName", GetType(String), "Client_ID", GetType(Integer), "LastVisit", GetType(String), "ReferredBy", GetType(String), "fname", GetType(String), "lname", GetType(String), "rfname", GetType(String), "rlname", GetType(String))
            SetIdentity(Me.Columns("Client_ID"))
        End Sub

    End Class

    Partial Public Class ClientReferralRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ClientName() As String
            Get
                Return CType(Me("ClientName"), String)
            End Get
            Set(ByVal value As String)
                Me("ClientName") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property LastVisit() As String
            Get
                Return CType(Me("LastVisit"), String)
            End Get
            Set(ByVal value As String)
                Me("LastVisit") = value
            End Set
        End Property

        Public Property ReferredBy() As String
            Get
                Return CType(Me("ReferredBy"), String)
            End Get
            Set(ByVal value As String)
                Me("ReferredBy") = value
            End Set
        End Property

        Public Property fname() As String
            Get
                Return CType(Me("fname"), String)
            End Get
            Set(ByVal value As String)
                Me("fname") = value
            End Set
        End Property

        Public Property lname() As String
            Get
                Return CType(Me("lname"), String)
            End Get
            Set(ByVal value As String)
                Me("lname") = value
            End Set
        End Property

        Public Property rfname() As String
            Get
                Return CType(Me("rfname"), String)
            End Get
            Set(ByVal value As String)
                Me("rfname") = value
            End Set
        End Property

        Public Property rlname() As String
            Get
                Return CType(Me("rlname"), String)
            End Get
            Set(ByVal value As String)
                Me("rlname") = value
            End Set
        End Property

        Public Function IsfnameNull() As Boolean
            Return Me.IsNull("fname")
        End Function

        Public Function IslnameNull() As Boolean
            Return Me.IsNull("lname")
        End Function

        Public Function IsrfnameNull() As Boolean
            Return Me.IsNull("rfname")
        End Function

        Public Function IsrlnameNull() As Boolean
            Return Me.IsNull("rlname")
        End Function

    End Class

    Partial Public Class PackagePartDataTable
        Inherits TypedTable(Of PackagePartRow)

        Public Sub New()
            Me.TableName = "PackagePart"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Description", GetType(String), "Duration", GetType(Integer), "PP_ID", GetType(Integer), "PackagePart_ID", GetType(Integer), "Sequence", GetType(Integer), "ServiceId", GetType(Integer), "Service_ID", GetType(Integer), "Tag", GetType(Integer), "isbreak", GetType(Boolean))
            SetIdentity(Me.Columns("PackagePart_ID"))
            ' A new part's Tag is 0 until the services screen numbers it in its list.
            Me.Columns("Tag").DefaultValue = 0
        End Sub

        Public Overloads Sub AddPackagePartRow(ByVal row As PackagePartRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddPackagePartRow(ByVal PP_ID As Integer, ByVal Service_ID As Integer, ByVal Description As String, ByVal Sequence As Integer, ByVal Duration As Integer, ByVal isbreak As Boolean, ByVal Tag As Integer) As PackagePartRow
            Dim row As PackagePartRow = CType(Me.NewRow(), PackagePartRow)
            row("PP_ID") = PP_ID
            row("Service_ID") = Service_ID
            row("Description") = Description
            row("Sequence") = Sequence
            row("Duration") = Duration
            row("isbreak") = isbreak
            row("Tag") = Tag
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    Partial Public Class PackagePartRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property Duration() As Integer
            Get
                Return CType(Me("Duration"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Duration") = value
            End Set
        End Property

        Public Property PackagePart_ID() As Integer
            Get
                Return CType(Me("PackagePart_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PackagePart_ID") = value
            End Set
        End Property

        Public Property Sequence() As Integer
            Get
                Return CType(Me("Sequence"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Sequence") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Property Tag() As Integer
            Get
                Return CType(Me("Tag"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Tag") = value
            End Set
        End Property

        Public Property isbreak() As Boolean
            Get
                Return CType(Me("isbreak"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("isbreak") = value
            End Set
        End Property

        Public Function IsServiceIdNull() As Boolean
            Return Me.IsNull("ServiceId")
        End Function

    End Class

    Partial Public Class DelApptDataTable
        Inherits TypedTable(Of DelApptRow)

        Public Sub New()
            Me.TableName = "DelAppt"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "KeyID", GetType(Integer))
        End Sub

    End Class

    Partial Public Class DelApptRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class CancelLogDataTable
        Inherits TypedTable(Of CancelLogRow)

        Public Sub New()
            Me.TableName = "CancelLog"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "ID", GetType(Integer))
            SetIdentity(Me.Columns("ID"))
        End Sub

    End Class

    Partial Public Class CancelLogRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class FacilityDataTable
        Inherits TypedTable(Of FacilityRow)

        Public Sub New()
            Me.TableName = "Facility"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "DispOrder", GetType(Integer), "Fac_ID", GetType(Integer), "Facility_ID", GetType(Integer), "Name", GetType(String), "Salon_ID", GetType(Integer))
            SetIdentity(Me.Columns("Facility_ID"))
        End Sub

        Public Overloads Sub AddFacilityRow(ByVal row As FacilityRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewFacilityRow() As FacilityRow
            Return CType(Me.NewRow(), FacilityRow)
        End Function

        Public Overloads Function AddFacilityRow(ByVal Facility_ID As Integer, ByVal Name As String, ByVal Salon_ID As Integer, ByVal DispOrder As Integer) As FacilityRow
            Dim row As FacilityRow = CType(Me.NewRow(), FacilityRow)
            row("Facility_ID") = Facility_ID
            row("Name") = Name
            row("Salon_ID") = Salon_ID
            row("DispOrder") = DispOrder
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    Partial Public Class FacilityRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property DispOrder() As Integer
            Get
                Return CType(Me("DispOrder"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DispOrder") = value
            End Set
        End Property

        Public Property Facility_ID() As Integer
            Get
                Return CType(Me("Facility_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Facility_ID") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

    End Class

    Partial Public Class TipsDataTable
        Inherits TypedTable(Of TipsRow)

        Public Sub New()
            Me.TableName = "Tips"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me)
        End Sub

    End Class

    Partial Public Class TipsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class POMasterDataTable
        Inherits TypedTable(Of POMasterRow)

        Public Sub New()
            Me.TableName = "POMaster"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "Address", GetType(String), "Amount", GetType(Decimal), "CloseDate", GetType(Date), "DueDate", GetType(Date), "IsActive", GetType(Boolean), "PODate", GetType(Date), "PONumber", GetType(String), "PO_Close", GetType(Boolean), "PO_ID", GetType(Integer), "Shipping", GetType(Decimal), "Vendor", GetType(String), "Vendor_ID", GetType(Integer), "org_id", GetType(Integer))
            ' A new order is numbered 0 and open until it is saved (the form re-points its lines by org_id = 0).
            Me.Columns("PO_ID").DefaultValue = 0
            Me.Columns("PO_Close").DefaultValue = False
        End Sub

    End Class

    Partial Public Class POMasterRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property PO_ID() As Integer
            Get
                Return CType(Me("PO_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PO_ID") = value
            End Set
        End Property

        Public Property org_id() As Integer
            Get
                Return CType(Me("org_id"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("org_id") = value
            End Set
        End Property

    End Class

    Partial Public Class POItemDataTable
        Inherits TypedTable(Of POItemRow)

        Public Sub New()
            Me.TableName = "POItem"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "Description", GetType(String), "ExtendedPrice", GetType(Decimal), "IsActive", GetType(Boolean), "POItem_ID", GetType(Integer), "PO_ID", GetType(Integer), "Part_Number", GetType(String), "Price", GetType(Decimal), "QtyOrdered", GetType(Decimal), "QtyReceived", GetType(Decimal), "Retail_ID", GetType(Integer))
            SetIdentity(Me.Columns("POItem_ID"))
        End Sub

        Public Overloads Sub AddPOItemRow(ByVal row As POItemRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewPOItemRow() As POItemRow
            Return CType(Me.NewRow(), POItemRow)
        End Function

    End Class

    Partial Public Class POItemRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property ExtendedPrice() As Decimal
            Get
                Return CType(Me("ExtendedPrice"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ExtendedPrice") = value
            End Set
        End Property

        Public Property PO_ID() As Integer
            Get
                Return CType(Me("PO_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PO_ID") = value
            End Set
        End Property

        Public Property Part_Number() As String
            Get
                Return CType(Me("Part_Number"), String)
            End Get
            Set(ByVal value As String)
                Me("Part_Number") = value
            End Set
        End Property

        Public Property Price() As Decimal
            Get
                Return CType(Me("Price"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Price") = value
            End Set
        End Property

        Public Property QtyOrdered() As Decimal
            Get
                Return CType(Me("QtyOrdered"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("QtyOrdered") = value
            End Set
        End Property

        Public Property QtyReceived() As Decimal
            Get
                Return CType(Me("QtyReceived"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("QtyReceived") = value
            End Set
        End Property

        Public Property Retail_ID() As Integer
            Get
                Return CType(Me("Retail_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Retail_ID") = value
            End Set
        End Property

        Public Function IsPriceNull() As Boolean
            Return Me.IsNull("Price")
        End Function

        Public Function IsQtyOrderedNull() As Boolean
            Return Me.IsNull("QtyOrdered")
        End Function

        Public Function IsQtyReceivedNull() As Boolean
            Return Me.IsNull("QtyReceived")
        End Function

        Public Function IsRowDeleted() As Boolean
            Return Me.RowState = Global.System.Data.DataRowState.Deleted
        End Function

    End Class

    Partial Public Class CCDataDataTable
        Inherits TypedTable(Of CCDataRow)

        Public Sub New()
            Me.TableName = "CCData"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "Account", GetType(String), "Amount", GetType(Decimal), "AuthCode", GetType(String), "CopyName", GetType(String), "ExpDate", GetType(String), "Invoice", GetType(String), "Name", GetType(String), "TxnID", GetType(Integer))
        End Sub

        Public Overloads Sub AddCCDataRow(ByVal row As CCDataRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewCCDataRow() As CCDataRow
            Return CType(Me.NewRow(), CCDataRow)
        End Function

    End Class

    Partial Public Class CCDataRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Account() As String
            Get
                Return CType(Me("Account"), String)
            End Get
            Set(ByVal value As String)
                Me("Account") = value
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property AuthCode() As String
            Get
                Return CType(Me("AuthCode"), String)
            End Get
            Set(ByVal value As String)
                Me("AuthCode") = value
            End Set
        End Property

        Public Property CopyName() As String
            Get
                Return CType(Me("CopyName"), String)
            End Get
            Set(ByVal value As String)
                Me("CopyName") = value
            End Set
        End Property

        Public Property ExpDate() As String
            Get
                Return CType(Me("ExpDate"), String)
            End Get
            Set(ByVal value As String)
                Me("ExpDate") = value
            End Set
        End Property

        Public Property Invoice() As String
            Get
                Return CType(Me("Invoice"), String)
            End Get
            Set(ByVal value As String)
                Me("Invoice") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

    End Class

    Partial Public Class VendorDataTable
        Inherits TypedTable(Of VendorRow)

        Public Sub New()
            Me.TableName = "Vendor"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Address", GetType(String), "CellPhone", GetType(String), "Email", GetType(String), "Id", GetType(Integer), "Inactive", GetType(Boolean), "Master", GetType(Boolean), "Name", GetType(String), "Notes", GetType(String), "OnRolodex", GetType(Boolean), "Phone", GetType(String), "Vendor", GetType(String), "VendorListOnly", GetType(Boolean), "Vendor_ID", GetType(Integer), "Vendor_UID", GetType(Integer), "Website", GetType(String))
            SetIdentity(Me.Columns("Vendor_ID"))
        End Sub

        Public Overloads Sub AddVendorRow(ByVal row As VendorRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewVendorRow() As VendorRow
            Return CType(Me.NewRow(), VendorRow)
        End Function

    End Class

    Partial Public Class VendorRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Address() As String
            Get
                Return CType(Me("Address"), String)
            End Get
            Set(ByVal value As String)
                Me("Address") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property Vendor_ID() As Integer
            Get
                Return CType(Me("Vendor_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Vendor_ID") = value
            End Set
        End Property

        Public Function IsNameNull() As Boolean
            Return Me.IsNull("Name")
        End Function

    End Class

    Partial Public Class GiftCardUsageDataTable
        Inherits TypedTable(Of GiftCardUsageRow)

        Public Sub New()
            Me.TableName = "GiftCardUsage"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me)
        End Sub

    End Class

    Partial Public Class GiftCardUsageRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class GiftCardUsageDetailDataTable
        Inherits TypedTable(Of GiftCardUsageDetailRow)

        Public Sub New()
            Me.TableName = "GiftCardUsageDetail"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me)
        End Sub

    End Class

    Partial Public Class GiftCardUsageDetailRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class PrePaysDataTable
        Inherits TypedTable(Of PrePaysRow)

        Public Sub New()
            Me.TableName = "PrePays"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "Amount", GetType(Decimal), "Commision", GetType(Boolean), "Count", GetType(Integer), "Description", GetType(String), "ExpirationMonths", GetType(Integer), "IsTimedService", GetType(Boolean), "PrePaysID", GetType(Integer), "ServiceID", GetType(Integer), "TaxRate", GetType(Decimal), "Taxable", GetType(Boolean), "WaitPeriod", GetType(Integer), "id", GetType(Integer))
            SetIdentity(Me.Columns("PrePaysID"))
        End Sub

    End Class

    Partial Public Class PrePaysRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class PrePayTransactionsDataTable
        Inherits TypedTable(Of PrePayTransactionsRow)

        Public Sub New()
            Me.TableName = "PrePayTransactions"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "Balance", GetType(Decimal), "Client_ID", GetType(Integer), "Daily_Code", GetType(Integer), "Daily_TranDate", GetType(Date), "Description", GetType(String), "Emp_Code", GetType(String), "Emp_ID", GetType(Integer), "Facility", GetType(String), "Facility_ID", GetType(Integer), "LastUpdate", GetType(Integer), "PrePayRedeem_WID", GetType(Integer), "PrePaySales_ID", GetType(Integer), "Redeem_ID", GetType(Integer), "ServiceQty", GetType(Integer), "TxnDate", GetType(Date), "TxnID", GetType(Integer), "UsageMinutes", GetType(Integer), "UserID", GetType(Integer), "Wk_ID", GetType(Integer))
        End Sub

        Public Overloads Sub AddPrePayTransactionsRow(ByVal row As PrePayTransactionsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewPrePayTransactionsRow() As PrePayTransactionsRow
            Return CType(Me.NewRow(), PrePayTransactionsRow)
        End Function

    End Class

    Partial Public Class PrePayTransactionsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Balance() As Decimal
            Get
                Return CType(Me("Balance"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Balance") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property Facility() As String
            Get
                Return CType(Me("Facility"), String)
            End Get
            Set(ByVal value As String)
                Me("Facility") = value
            End Set
        End Property

        Public Property PrePaySales_ID() As Integer
            Get
                Return CType(Me("PrePaySales_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PrePaySales_ID") = value
            End Set
        End Property

        Public Property ServiceQty() As Integer
            Get
                Return CType(Me("ServiceQty"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ServiceQty") = value
            End Set
        End Property

        Public Property TxnDate() As Date
            Get
                Return CType(Me("TxnDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("TxnDate") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

        Public Property UsageMinutes() As Integer
            Get
                Return CType(Me("UsageMinutes"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("UsageMinutes") = value
            End Set
        End Property

    End Class

    Partial Public Class PrePaySalesDataTable
        Inherits TypedTable(Of PrePaySalesRow)

        Public Sub New()
            Me.TableName = "PrePaySales"
            Me.InitializeColumnAccessors()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitializeColumnAccessors()
            AddColumns(Me, "Balance", GetType(Decimal), "Client_ID", GetType(Integer), "Comments", GetType(String), "CustomerID", GetType(Integer), "Description", GetType(String), "Exchange_Rate", GetType(Decimal), "ExpDate", GetType(Date), "Expire", GetType(String), "LastDate", GetType(Date), "PrePayNumber", GetType(String), "PrePaySalesID", GetType(Integer), "PrePaySales_ID", GetType(Integer), "PrePay_Number", GetType(String), "PrePaysID", GetType(Integer), "Price", GetType(Decimal), "Renewal", GetType(String), "ServiceCount", GetType(Integer), "ServiceQty", GetType(Integer), "Service_ID", GetType(Integer), "Service_Number", GetType(String), "Sextype", GetType(String), "Tax", GetType(Decimal), "Taxable", GetType(Boolean), "TxnDate", GetType(Date), "TxnID", GetType(Integer), "TxnLineID", GetType(Integer), "UnitPrice", GetType(Decimal), "WaitHours", GetType(Decimal), "sbPrePaysID", GetType(Integer))
            SetIdentity(Me.Columns("PrePaySales_ID"))
        End Sub

        Public Overloads Sub AddPrePaySalesRow(ByVal row As PrePaySalesRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewPrePaySalesRow() As PrePaySalesRow
            Return CType(Me.NewRow(), PrePaySalesRow)
        End Function

    End Class

    Partial Public Class PrePaySalesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Balance() As Decimal
            Get
                Return CType(Me("Balance"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Balance") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property ExpDate() As Date
            Get
                Return CType(Me("ExpDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ExpDate") = value
            End Set
        End Property

        Public Property LastDate() As Date
            Get
                Return CType(Me("LastDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("LastDate") = value
            End Set
        End Property

        Public Property PrePaySales_ID() As Integer
            Get
                Return CType(Me("PrePaySales_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PrePaySales_ID") = value
            End Set
        End Property

        Public Property PrePay_Number() As String
            Get
                Return CType(Me("PrePay_Number"), String)
            End Get
            Set(ByVal value As String)
                Me("PrePay_Number") = value
            End Set
        End Property

        Public Property Price() As Decimal
            Get
                Return CType(Me("Price"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Price") = value
            End Set
        End Property

        Public Property Renewal() As String
            Get
                Return CType(Me("Renewal"), String)
            End Get
            Set(ByVal value As String)
                Me("Renewal") = value
            End Set
        End Property

        Public Property ServiceQty() As Integer
            Get
                Return CType(Me("ServiceQty"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ServiceQty") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Property Tax() As Decimal
            Get
                Return CType(Me("Tax"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Tax") = value
            End Set
        End Property

        Public Property Taxable() As Boolean
            Get
                Return CType(Me("Taxable"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Taxable") = value
            End Set
        End Property

        Public Property TxnDate() As Date
            Get
                Return CType(Me("TxnDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("TxnDate") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

        Public Property TxnLineID() As Integer
            Get
                Return CType(Me("TxnLineID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnLineID") = value
            End Set
        End Property

        Public Property UnitPrice() As Decimal
            Get
                Return CType(Me("UnitPrice"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("UnitPrice") = value
            End Set
        End Property

        Public Property WaitHours() As Decimal
            Get
                Return CType(Me("WaitHours"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("WaitHours") = value
            End Set
        End Property

        Public Function IsExpDateNull() As Boolean
            Return Me.IsNull("ExpDate")
        End Function

        Public Function IsLastDateNull() As Boolean
            Return Me.IsNull("LastDate")
        End Function

        Public Function IsPriceNull() As Boolean
            Return Me.IsNull("Price")
        End Function

        Public Function IsServiceQtyNull() As Boolean
            Return Me.IsNull("ServiceQty")
        End Function

        Public Function IsWaitHoursNull() As Boolean
            Return Me.IsNull("WaitHours")
        End Function

    End Class

    Partial Public Class ScreenDataTable
        Inherits TypedTable(Of ScreenRow)

        Public Sub New()
            Me.TableName = "Screen"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "ID", GetType(Integer), "Level", GetType(Integer), "Screen", GetType(String))
            SetIdentity(Me.Columns("ID"))
        End Sub

    End Class

    Partial Public Class ScreenRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class CertificateTable13
        Inherits TypedTable(Of CertificateRow13)

        Public Sub New()
            Me.TableName = "CertificateTable13"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me)
        End Sub

    End Class

    Partial Public Class CertificateRow13
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class BackBarTxnLineDataTable
        Inherits TypedTable(Of BackBarTxnLineRow)

        Public Sub New()
            Me.TableName = "BackBarTxnLine"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Amount", GetType(Decimal), "BackBarID", GetType(Integer), "Cost", GetType(Decimal), "CreateDate", GetType(Date), "CreateEmpID", GetType(String), "Customer", GetType(String), "Emp_ID", GetType(Integer), "Qty", GetType(Integer), "RetailID", GetType(Integer), "Retail_ID", GetType(Integer), "SoldByEmp", GetType(String), "TranDate", GetType(Date), "TranType", GetType(String), "TxnDate", GetType(Date), "TxnID", GetType(Integer), "TxnLineID", GetType(Integer), "WholesaleCost", GetType(Decimal))
            SetIdentity(Me.Columns("TxnLineID"))
        End Sub

        Public Overloads Sub AddBackBarTxnLineRow(ByVal row As BackBarTxnLineRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewBackBarTxnLineRow() As BackBarTxnLineRow
            Return CType(Me.NewRow(), BackBarTxnLineRow)
        End Function

    End Class

    Partial Public Class BackBarTxnLineRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Cost() As Decimal
            Get
                Return CType(Me("Cost"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Cost") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property Qty() As Integer
            Get
                Return CType(Me("Qty"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Qty") = value
            End Set
        End Property

        Public Property Retail_ID() As Integer
            Get
                Return CType(Me("Retail_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Retail_ID") = value
            End Set
        End Property

        Public Property TranType() As String
            Get
                Return CType(Me("TranType"), String)
            End Get
            Set(ByVal value As String)
                Me("TranType") = value
            End Set
        End Property

        Public Property TxnDate() As Date
            Get
                Return CType(Me("TxnDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("TxnDate") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

        Public Property TxnLineID() As Integer
            Get
                Return CType(Me("TxnLineID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnLineID") = value
            End Set
        End Property

        Public Property WholesaleCost() As Decimal
            Get
                Return CType(Me("WholesaleCost"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("WholesaleCost") = value
            End Set
        End Property

    End Class

    Partial Public Class DecimalTable
        Inherits TypedTable(Of DecimalRow)

        Public Sub New()
            Me.TableName = "DecimalTable"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me)
        End Sub

    End Class

    Partial Public Class DecimalRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class LoyaltyPointAdjDataTable
        Inherits TypedTable(Of LoyaltyPointAdjRow)

        Public Sub New()
            Me.TableName = "LoyaltyPointAdj"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "Amount", GetType(Decimal), "EnterDate", GetType(Date), "Name", GetType(String), "Reason", GetType(String), "fname", GetType(String), "lname", GetType(String))
        End Sub

    End Class

    Partial Public Class LoyaltyPointAdjRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property fname() As String
            Get
                Return CType(Me("fname"), String)
            End Get
            Set(ByVal value As String)
                Me("fname") = value
            End Set
        End Property

        Public Property lname() As String
            Get
                Return CType(Me("lname"), String)
            End Get
            Set(ByVal value As String)
                Me("lname") = value
            End Set
        End Property

    End Class

    Partial Public Class EmpServicePriceLevelDataTable
        Inherits TypedTable(Of EmpServicePriceLevelRow)

        Public Sub New()
            Me.TableName = "EmpServicePriceLevel"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "Amount", GetType(Decimal), "Duration", GetType(Integer), "Emp_ID", GetType(Integer), "Name", GetType(String), "PriceLevel", GetType(Integer), "Service_ID", GetType(Integer), "UID", GetType(Integer))
            SetIdentity(Me.Columns("UID"))
        End Sub

        Public Overloads Sub AddEmpServicePriceLevelRow(ByVal row As EmpServicePriceLevelRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewEmpServicePriceLevelRow() As EmpServicePriceLevelRow
            Return CType(Me.NewRow(), EmpServicePriceLevelRow)
        End Function

    End Class

    Partial Public Class EmpServicePriceLevelRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property Duration() As Integer
            Get
                Return CType(Me("Duration"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Duration") = value
            End Set
        End Property

        Public Property Emp_ID() As Integer
            Get
                Return CType(Me("Emp_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Emp_ID") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Function IsAmountNull() As Boolean
            Return Me.IsNull("Amount")
        End Function

        Public Function IsDurationNull() As Boolean
            Return Me.IsNull("Duration")
        End Function

        Public Function IsPriceLevelNull() As Boolean
            Return Me.IsNull("PriceLevel")
        End Function

        Public Sub SetPriceLevelNull()
            Me("PriceLevel") = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class CommisionDataTable
        Inherits TypedTable(Of CommisionRow)

        Public Sub New()
            Me.TableName = "Commision"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "CommPct", GetType(Decimal), "CommScale", GetType(Decimal))
        End Sub

        Public Overloads Sub AddAmountRow(ByVal row As CommisionRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddAmountRow(ByVal CommPct As Decimal, ByVal CommScale As Decimal) As CommisionRow
            Dim row As CommisionRow = CType(Me.NewRow(), CommisionRow)
            row("CommPct") = CommPct
            row("CommScale") = CommScale
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    Partial Public Class CommisionRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property CommPct() As Decimal
            Get
                Return CType(Me("CommPct"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CommPct") = value
            End Set
        End Property

        Public Property CommScale() As Decimal
            Get
                Return CType(Me("CommScale"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CommScale") = value
            End Set
        End Property

    End Class

    Partial Public Class DeletedGiftCertsDataTable
        Inherits TypedTable(Of DeletedGiftCertsRow)

        Public Sub New()
            Me.TableName = "DeletedGiftCerts"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "Fname", GetType(String), "Lname", GetType(String), "Name", GetType(String))
        End Sub

    End Class

    Partial Public Class DeletedGiftCertsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Fname() As String
            Get
                Return CType(Me("Fname"), String)
            End Get
            Set(ByVal value As String)
                Me("Fname") = value
            End Set
        End Property

        Public Property Lname() As String
            Get
                Return CType(Me("Lname"), String)
            End Get
            Set(ByVal value As String)
                Me("Lname") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

    End Class

    Partial Public Class ServicePriceLevelDataTable
        Inherits TypedTable(Of ServicePriceLevelRow)

        Public Sub New()
            Me.TableName = "ServicePriceLevel"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Amount", GetType(Decimal), "Name", GetType(String), "PricingLevel", GetType(Integer), "Service_ID", GetType(Integer), "UID", GetType(Integer))
            SetIdentity(Me.Columns("UID"))
        End Sub

        Public Overloads Sub AddServicePriceLevelRow(ByVal row As ServicePriceLevelRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewServicePriceLevelRow() As ServicePriceLevelRow
            Return CType(Me.NewRow(), ServicePriceLevelRow)
        End Function

    End Class

    Partial Public Class ServicePriceLevelRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property PricingLevel() As Integer
            Get
                Return CType(Me("PricingLevel"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PricingLevel") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Property UID() As Integer
            Get
                Return CType(Me("UID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("UID") = value
            End Set
        End Property

    End Class

    Partial Public Class CarrierDataTable
        Inherits TypedTable(Of CarrierRow)

        Public Sub New()
            Me.TableName = "Carrier"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me)
        End Sub

    End Class

    Partial Public Class CarrierRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class inetapptDataTable
        Public Sub New()
            Me.TableName = "inetappt"
            Me.InitColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitColumns()
            AddColumns(Me, "ADDRESS", GetType(String), "APPT_DATE", GetType(Date), "APPT_EMP", GetType(String), "APPT_FNAME", GetType(String), "APPT_ID", GetType(Integer), "APPT_LNAME", GetType(String), "APPT_NAME", GetType(String), "APPT_NOTE1", GetType(String), "APPT_TIME", GetType(String), "AREA_CODE1", GetType(String), "AREA_CODE2", GetType(String), "ApptReqDate", GetType(Date), "City", GetType(String), "Client_ID", GetType(Integer), "EMAIL_ADDR", GetType(String), "EMP_ID", GetType(Integer), "FullAddress", GetType(String), "HM_PHONE1", GetType(String), "ID", GetType(Integer), "OTH_PHONE", GetType(String), "RTS", GetType(Boolean), "STATE", GetType(String), "Service_Desc", GetType(String), "Service_ID", GetType(Integer), "StatImage", GetType(Byte()), "StatMsg", GetType(String), "StatValue", GetType(Integer), "connected", GetType(Boolean), "deleted", GetType(Boolean), "load", GetType(Boolean), "rtm", GetType(String), "zip", GetType(String))
            SetIdentity(Me.Columns("ID"))
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As inetapptRow
            Get
                Return CType(Me.Rows(index), inetapptRow)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New inetapptDataTable()
        End Function

        Public Event UniqueAccountsRowChanging As CertificateRowChangeEventHandler7
        Public Event UniqueAccountsRowChanged As CertificateRowChangeEventHandler7
        Public Event UniqueAccountsRowDeleting As CertificateRowChangeEventHandler7
        Public Event UniqueAccountsRowDeleted As CertificateRowChangeEventHandler7

    End Class

    Partial Public Class inetapptRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ADDRESS() As String
            Get
                Return CType(Me("ADDRESS"), String)
            End Get
            Set(ByVal value As String)
                Me("ADDRESS") = value
            End Set
        End Property

        Public Property APPT_DATE() As Date
            Get
                Return CType(Me("APPT_DATE"), Date)
            End Get
            Set(ByVal value As Date)
                Me("APPT_DATE") = value
            End Set
        End Property

        Public Property APPT_EMP() As String
            Get
                Return CType(Me("APPT_EMP"), String)
            End Get
            Set(ByVal value As String)
                Me("APPT_EMP") = value
            End Set
        End Property

        Public Property APPT_FNAME() As String
            Get
                Return CType(Me("APPT_FNAME"), String)
            End Get
            Set(ByVal value As String)
                Me("APPT_FNAME") = value
            End Set
        End Property

        Public Property APPT_ID() As Integer
            Get
                Return CType(Me("APPT_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("APPT_ID") = value
            End Set
        End Property

        Public Property APPT_LNAME() As String
            Get
                Return CType(Me("APPT_LNAME"), String)
            End Get
            Set(ByVal value As String)
                Me("APPT_LNAME") = value
            End Set
        End Property

        Public Property APPT_NAME() As String
            Get
                Return CType(Me("APPT_NAME"), String)
            End Get
            Set(ByVal value As String)
                Me("APPT_NAME") = value
            End Set
        End Property

        Public Property APPT_TIME() As String
            Get
                Return CType(Me("APPT_TIME"), String)
            End Get
            Set(ByVal value As String)
                Me("APPT_TIME") = value
            End Set
        End Property

        Public Property AREA_CODE1() As String
            Get
                Return CType(Me("AREA_CODE1"), String)
            End Get
            Set(ByVal value As String)
                Me("AREA_CODE1") = value
            End Set
        End Property

        Public Property AREA_CODE2() As String
            Get
                Return CType(Me("AREA_CODE2"), String)
            End Get
            Set(ByVal value As String)
                Me("AREA_CODE2") = value
            End Set
        End Property

        Public Property ApptReqDate() As Date
            Get
                Return CType(Me("ApptReqDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ApptReqDate") = value
            End Set
        End Property

        Public Property City() As String
            Get
                Return CType(Me("City"), String)
            End Get
            Set(ByVal value As String)
                Me("City") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property EMAIL_ADDR() As String
            Get
                Return CType(Me("EMAIL_ADDR"), String)
            End Get
            Set(ByVal value As String)
                Me("EMAIL_ADDR") = value
            End Set
        End Property

        Public Property EMP_ID() As Integer
            Get
                Return CType(Me("EMP_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("EMP_ID") = value
            End Set
        End Property

        Public Property FullAddress() As String
            Get
                Return CType(Me("FullAddress"), String)
            End Get
            Set(ByVal value As String)
                Me("FullAddress") = value
            End Set
        End Property

        Public Property HM_PHONE1() As String
            Get
                Return CType(Me("HM_PHONE1"), String)
            End Get
            Set(ByVal value As String)
                Me("HM_PHONE1") = value
            End Set
        End Property

        Public Property OTH_PHONE() As String
            Get
                Return CType(Me("OTH_PHONE"), String)
            End Get
            Set(ByVal value As String)
                Me("OTH_PHONE") = value
            End Set
        End Property

        Public Property STATE() As String
            Get
                Return CType(Me("STATE"), String)
            End Get
            Set(ByVal value As String)
                Me("STATE") = value
            End Set
        End Property

        Public Property Service_Desc() As String
            Get
                Return CType(Me("Service_Desc"), String)
            End Get
            Set(ByVal value As String)
                Me("Service_Desc") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Property StatImage() As Byte()
            Get
                Return CType(Me("StatImage"), Byte())
            End Get
            Set(ByVal value As Byte())
                Me("StatImage") = value
            End Set
        End Property

        Public Property StatMsg() As String
            Get
                Return CType(Me("StatMsg"), String)
            End Get
            Set(ByVal value As String)
                Me("StatMsg") = value
            End Set
        End Property

        Public Property StatValue() As Integer
            Get
                Return CType(Me("StatValue"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("StatValue") = value
            End Set
        End Property

        Public Property rtm() As String
            Get
                Return CType(Me("rtm"), String)
            End Get
            Set(ByVal value As String)
                Me("rtm") = value
            End Set
        End Property

        Public Property zip() As String
            Get
                Return CType(Me("zip"), String)
            End Get
            Set(ByVal value As String)
                Me("zip") = value
            End Set
        End Property

    End Class

    Partial Public Class ClientTypeDataTable
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub AddPlainColumns()
            AddColumns(Me, "Active", GetType(Boolean), "BeBack_Date", GetType(Date), "BirthDate_Offset", GetType(String), "Client_Type", GetType(Integer), "DateFrom", GetType(String), "DateTo", GetType(String), "Description", GetType(String), "Emp_ID", GetType(String), "FirstVisit_Offset", GetType(Decimal), "LastVisit_Offset", GetType(Decimal), "Multi_Visit", GetType(String), "ReEval_Period", GetType(String), "RecId", GetType(Integer), "Set_BirthDate", GetType(Date), "StartDate", GetType(Date), "Type_ID", GetType(Integer), "Type_Name", GetType(String))
            SetIdentity(Me.Columns("RecId"))
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            Me.AddPlainColumns()
        End Sub

        Public Overloads Sub AddClientTypeRow(ByVal row As ClientTypeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddClientTypeRow(ByVal RecId As Integer, ByVal Description As String) As ClientTypeRow
            Dim row As ClientTypeRow = CType(Me.NewRow(), ClientTypeRow)
            row("RecId") = RecId
            row("Description") = Description
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    Partial Public Class ClientTypeRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class TokensDataTable
        Inherits TypedTable(Of TokensRow)

        Public Sub New()
            Me.TableName = "Tokens"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "Amount", GetType(Decimal), "Client_ID", GetType(Integer), "Department", GetType(String), "PaymentType", GetType(Boolean), "Points", GetType(Decimal), "TicketNumber", GetType(Integer), "TxnDate", GetType(Date), "TxnID", GetType(Integer), "TxnID2", GetType(Integer), "WebStat", GetType(String), "cadd1", GetType(String), "caddr", GetType(String), "client", GetType(String), "dept", GetType(String), "deptt", GetType(String))
        End Sub

        Public Overloads Sub AddTokensRow(ByVal row As TokensRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewTokensRow() As TokensRow
            Return CType(Me.NewRow(), TokensRow)
        End Function

    End Class

    Partial Public Class TokensRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property Department() As String
            Get
                Return CType(Me("Department"), String)
            End Get
            Set(ByVal value As String)
                Me("Department") = value
            End Set
        End Property

        Public Property PaymentType() As Boolean
            Get
                Return CType(Me("PaymentType"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PaymentType") = value
            End Set
        End Property

        Public Property Points() As Decimal
            Get
                Return CType(Me("Points"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Points") = value
            End Set
        End Property

        Public Property TicketNumber() As Integer
            Get
                Return CType(Me("TicketNumber"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TicketNumber") = value
            End Set
        End Property

        Public Property TxnDate() As Date
            Get
                Return CType(Me("TxnDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("TxnDate") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

        Public Property TxnID2() As Integer
            Get
                Return CType(Me("TxnID2"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID2") = value
            End Set
        End Property

        Public Property WebStat() As String
            Get
                Return CType(Me("WebStat"), String)
            End Get
            Set(ByVal value As String)
                Me("WebStat") = value
            End Set
        End Property

    End Class

    Partial Public Class TknLineDataTable
        Public Sub New()
            Me.TableName = "TknLine"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Amount", GetType(Decimal), "ApplyDiscount", GetType(Integer), "AverageCost", GetType(Decimal), "CertID", GetType(String), "Client_ID", GetType(Integer), "Description", GetType(String), "DiscountRate", GetType(Decimal), "EmpCode", GetType(String), "EmpID", GetType(String), "Item", GetType(String), "ItemNumber", GetType(Integer), "ItemType", GetType(Integer), "Item_ID", GetType(Integer), "Qty", GetType(Integer), "Rate", GetType(Decimal), "Tax", GetType(Decimal), "TaxRate", GetType(Decimal), "Taxable", GetType(Boolean), "TotalTax", GetType(Decimal), "TranID", GetType(Integer), "TxnID", GetType(Integer))
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As TknLineRow
            Get
                Return CType(Me.Rows(index), TknLineRow)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TknLineDataTable()
        End Function

        Public Overloads Sub AddTknLineRow(ByVal row As TknLineRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewTknLineRow() As TknLineRow
            Return CType(Me.NewRow(), TknLineRow)
        End Function

    End Class

    Partial Public Class TknLineRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property ApplyDiscount() As Integer
            Get
                Return CType(Me("ApplyDiscount"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ApplyDiscount") = value
            End Set
        End Property

        Public Property AverageCost() As Decimal
            Get
                Return CType(Me("AverageCost"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AverageCost") = value
            End Set
        End Property

        Public Property CertID() As String
            Get
                Return CType(Me("CertID"), String)
            End Get
            Set(ByVal value As String)
                Me("CertID") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property DiscountRate() As Decimal
            Get
                Return CType(Me("DiscountRate"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("DiscountRate") = value
            End Set
        End Property

        Public Property EmpCode() As String
            Get
                Return CType(Me("EmpCode"), String)
            End Get
            Set(ByVal value As String)
                Me("EmpCode") = value
            End Set
        End Property

        Public Property EmpID() As String
            Get
                Return CType(Me("EmpID"), String)
            End Get
            Set(ByVal value As String)
                Me("EmpID") = value
            End Set
        End Property

        Public Overloads Property Item() As String
            Get
                Return CType(Me("Item"), String)
            End Get
            Set(ByVal value As String)
                Me("Item") = value
            End Set
        End Property

        Public Property ItemNumber() As Integer
            Get
                Return CType(Me("ItemNumber"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ItemNumber") = value
            End Set
        End Property

        Public Property ItemType() As Integer
            Get
                Return CType(Me("ItemType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ItemType") = value
            End Set
        End Property

        Public Property Item_ID() As Integer
            Get
                Return CType(Me("Item_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Item_ID") = value
            End Set
        End Property

        Public Property Qty() As Integer
            Get
                Return CType(Me("Qty"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Qty") = value
            End Set
        End Property

        Public Property Rate() As Decimal
            Get
                Return CType(Me("Rate"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Rate") = value
            End Set
        End Property

        Public Property Tax() As Decimal
            Get
                Return CType(Me("Tax"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Tax") = value
            End Set
        End Property

        Public Property TaxRate() As Decimal
            Get
                Return CType(Me("TaxRate"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TaxRate") = value
            End Set
        End Property

        Public Property Taxable() As Boolean
            Get
                Return CType(Me("Taxable"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Taxable") = value
            End Set
        End Property

        Public Property TotalTax() As Decimal
            Get
                Return CType(Me("TotalTax"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TotalTax") = value
            End Set
        End Property

        Public Property TranID() As Integer
            Get
                Return CType(Me("TranID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TranID") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

        Public Function IsAmountNull() As Boolean
            Return Me.IsNull("Amount")
        End Function

        Public Function IsApplyDiscountNull() As Boolean
            Return Me.IsNull("ApplyDiscount")
        End Function

        Public Function IsAverageCostNull() As Boolean
            Return Me.IsNull("AverageCost")
        End Function

        Public Function IsCertIDNull() As Boolean
            Return Me.IsNull("CertID")
        End Function

        Public Function IsClient_IDNull() As Boolean
            Return Me.IsNull("Client_ID")
        End Function

        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull("Description")
        End Function

        Public Function IsDiscountRateNull() As Boolean
            Return Me.IsNull("DiscountRate")
        End Function

        Public Function IsEmpCodeNull() As Boolean
            Return Me.IsNull("EmpCode")
        End Function

        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull("EmpID")
        End Function

        Public Function IsItemNull() As Boolean
            Return Me.IsNull("Item")
        End Function

        Public Function IsItemNumberNull() As Boolean
            Return Me.IsNull("ItemNumber")
        End Function

        Public Function IsItemTypeNull() As Boolean
            Return Me.IsNull("ItemType")
        End Function

        Public Function IsItem_IDNull() As Boolean
            Return Me.IsNull("Item_ID")
        End Function

        Public Function IsQtyNull() As Boolean
            Return Me.IsNull("Qty")
        End Function

        Public Function IsRateNull() As Boolean
            Return Me.IsNull("Rate")
        End Function

        Public Function IsTaxNull() As Boolean
            Return Me.IsNull("Tax")
        End Function

        Public Function IsTaxRateNull() As Boolean
            Return Me.IsNull("TaxRate")
        End Function

        Public Function IsTaxableNull() As Boolean
            Return Me.IsNull("Taxable")
        End Function

        Public Function IsTotalTaxNull() As Boolean
            Return Me.IsNull("TotalTax")
        End Function

    End Class

    Partial Public Class OnAccountDataTable
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub AddPlainColumns()
            AddColumns(Me, "Amount", GetType(Decimal), "Balance", GetType(Decimal), "ClientName", GetType(String), "Client_ID", GetType(Integer), "Description", GetType(String), "InvBalance", GetType(Decimal), "TxStr", GetType(String), "TxnDate", GetType(Date), "TxnID", GetType(Integer), "TxnType", GetType(String), "Voided", GetType(Boolean), "fname", GetType(String), "lname", GetType(String))
        End Sub

        Private Sub InitializeColumns()
            Me.AddPlainColumns()
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OnAccountRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OnAccountRow)
        End Function

        Public Overloads Sub AddOnAccountRow(ByVal row As OnAccountRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewOnAccountRow() As OnAccountRow
            Return CType(Me.NewRow(), OnAccountRow)
        End Function

    End Class

    Partial Public Class OnAccountRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Amount() As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

        Public Property Balance() As Decimal
            Get
                Return CType(Me("Balance"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Balance") = value
            End Set
        End Property

        Public Property ClientName() As String
            Get
                Return CType(Me("ClientName"), String)
            End Get
            Set(ByVal value As String)
                Me("ClientName") = value
            End Set
        End Property

        Public Property Client_ID() As Integer
            Get
                Return CType(Me("Client_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Client_ID") = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property InvBalance() As Decimal
            Get
                Return CType(Me("InvBalance"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("InvBalance") = value
            End Set
        End Property

        Public Property TxStr() As String
            Get
                Return CType(Me("TxStr"), String)
            End Get
            Set(ByVal value As String)
                Me("TxStr") = value
            End Set
        End Property

        Public Property TxnDate() As Date
            Get
                Return CType(Me("TxnDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("TxnDate") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

        Public Property TxnType() As String
            Get
                Return CType(Me("TxnType"), String)
            End Get
            Set(ByVal value As String)
                Me("TxnType") = value
            End Set
        End Property

        Public Property Voided() As Boolean
            Get
                Return CType(Me("Voided"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Voided") = value
            End Set
        End Property

        Public Property fname() As String
            Get
                Return CType(Me("fname"), String)
            End Get
            Set(ByVal value As String)
                Me("fname") = value
            End Set
        End Property

        Public Property lname() As String
            Get
                Return CType(Me("lname"), String)
            End Get
            Set(ByVal value As String)
                Me("lname") = value
            End Set
        End Property

    End Class

    Partial Public Class TransactionsDataTable
        Inherits TypedTable(Of TransactionsRow)

        Public Sub New()
            Me.TableName = "Transactions"
            Me.BindColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub BindColumns()
            AddColumns(Me, "Account", GetType(Decimal), "Amount", GetType(Decimal), "AmountTendered", GetType(Decimal), "Balance", GetType(Decimal), "Branch_ID", GetType(Integer), "CertID", GetType(String), "CertTranID", GetType(Integer), "Cert_ID", GetType(Integer), "ClientCode", GetType(String), "ClientID", GetType(Integer), "Client_ID", GetType(Integer), "Description", GetType(String), "EmpCode", GetType(String), "Fname", GetType(String), "IDAddress", GetType(Integer), "IDMember", GetType(Integer), "IDX", GetType(Integer), "Lname", GetType(String), "Notes", GetType(String), "PaymentType", GetType(String), "PrePaidQty", GetType(Integer), "Purchase", GetType(Decimal), "Redeemed", GetType(Decimal), "Remarks", GetType(Integer), "SaleDate", GetType(Date), "TranID", GetType(Integer), "TransDate", GetType(Date), "TransDetail_ID", GetType(Integer), "TxnDate", GetType(Date), "TxnID", GetType(Integer), "id", GetType(Integer), "line2", GetType(String))
            SetIdentity(Me.Columns("IDX"))
        End Sub

        Public Overloads Sub AddTransactionsRow(ByVal row As TransactionsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddTransactionsRow(ByVal IDAddress As Integer, ByVal IDMember As Integer, ByVal TxnDate As Date, ByVal Purchase As Decimal, ByVal Description As String, ByVal Redeemed As Decimal, ByVal Fname As String, ByVal Lname As String, ByVal Amount As Decimal, ByVal Balance As Decimal) As TransactionsRow
            Dim row As TransactionsRow = CType(Me.NewRow(), TransactionsRow)
            row("IDAddress") = IDAddress
            row("IDMember") = IDMember
            row("TxnDate") = TxnDate
            row("Purchase") = Purchase
            row("Description") = Description
            row("Redeemed") = Redeemed
            row("Fname") = Fname
            row("Lname") = Lname
            row("Amount") = Amount
            row("Balance") = Balance
            Me.Rows.Add(row)
            Return row
        End Function

    End Class

    Partial Public Class TransactionsRow
        Inherits ValroLixRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property AmountTendered() As Decimal
            Get
                Return CType(Me("AmountTendered"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AmountTendered") = value
            End Set
        End Property

        Public Property EmpCode() As String
            Get
                Return CType(Me("EmpCode"), String)
            End Get
            Set(ByVal value As String)
                Me("EmpCode") = value
            End Set
        End Property

        Public Property PaymentType() As String
            Get
                Return CType(Me("PaymentType"), String)
            End Get
            Set(ByVal value As String)
                Me("PaymentType") = value
            End Set
        End Property

        Public Property TxnID() As Integer
            Get
                Return CType(Me("TxnID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TxnID") = value
            End Set
        End Property

        Public Function IsAmountTenderedNull() As Boolean
            Return Me.IsNull("AmountTendered")
        End Function

    End Class

    Partial Public Class SmsTextTable
        Inherits TypedTable(Of SmsTextRow)

        Public Sub New()
            Me.TableName = "SMSText"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "ID", GetType(Integer), "uid", GetType(Integer), "sms", GetType(String))
            SetIdentity(Me.Columns("ID"))
        End Sub

    End Class

    Partial Public Class SmsTextRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class ServiceGroupDataTable
        Inherits TypedTable(Of ServiceGroupRow)

        Public Sub New()
            Me.TableName = "ServiceGroup"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Group_ID", GetType(Integer), "alias", GetType(String), "org_id", GetType(Integer))
            SetIdentity(Me.Columns("Group_ID"))
        End Sub

    End Class

    Partial Public Class ServiceGroupRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Group_ID() As Integer
            Get
                Return CType(Me("Group_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Group_ID") = value
            End Set
        End Property

        Public Property org_id() As Integer
            Get
                Return CType(Me("org_id"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("org_id") = value
            End Set
        End Property

    End Class

    Partial Public Class ServiceGroupItemDataTable
        Inherits TypedTable(Of ServiceGroupItemRow)

        Public Sub New()
            Me.TableName = "ServiceGroupItem"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "Group_ID", GetType(Integer), "ID", GetType(Integer), "Service_ID", GetType(Integer), "duration", GetType(Integer), "sequence", GetType(Integer))
            SetIdentity(Me.Columns("ID"))
        End Sub

    End Class

    Partial Public Class ServiceGroupItemRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Group_ID() As Integer
            Get
                Return CType(Me("Group_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Group_ID") = value
            End Set
        End Property

        Public Property Service_ID() As Integer
            Get
                Return CType(Me("Service_ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Service_ID") = value
            End Set
        End Property

        Public Property sequence() As Integer
            Get
                Return CType(Me("sequence"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("sequence") = value
            End Set
        End Property

    End Class

    Partial Public Class InvoiceDataTable
        Inherits TypedTable(Of InvoiceRow)

        Public Sub New()
            Me.TableName = "Invoice"
            Me.InitPairColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitPairColumns()
            AddColumns(Me, "CurrentInvNo", GetType(String))
        End Sub

    End Class

    Partial Public Class InvoiceRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class RetailCategoryDataTable
        Inherits TypedTable(Of RetailCategoryRow)

        Public Sub New()
            Me.TableName = "RetailCategory"
            Me.InitNameColumns()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitNameColumns()
            AddColumns(Me, "RetailCategory", GetType(String), "RetailCategory_UID", GetType(Integer))
            SetIdentity(Me.Columns("RetailCategory_UID"))
        End Sub

    End Class

    Partial Public Class RetailCategoryRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class SmsBlastMsgtDataTable
        Inherits TypedTable(Of SmsBlastMsgtRow)

        Public Sub New()
            Me.TableName = "SmsBlastMsgt"
            Me.InitVars()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            Me.New()
            Me.TableName = table.TableName
        End Sub

        Friend Sub InitVars()
            AddColumns(Me, "ID", GetType(Integer), "SmsDescription", GetType(String), "SmsMsg", GetType(String))
            SetIdentity(Me.Columns("ID"))
        End Sub

    End Class

    Partial Public Class SmsBlastMsgtRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

End Class
End Namespace
