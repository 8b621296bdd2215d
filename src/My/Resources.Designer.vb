Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ANDOREmp_ID() As String
            Get
                Return ResourceManager.GetString("ANDOREmp_ID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ANDOR_Client_Type() As String
            Get
                Return ResourceManager.GetString("ANDOR_Client_Type", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AdjTips() As String
            Get
                Return ResourceManager.GetString("AdjTips", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property All_Client_Types() As String
            Get
                Return ResourceManager.GetString("All_Client_Types", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property All_Emp() As String
            Get
                Return ResourceManager.GetString("All_Emp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AndBirthDate() As String
            Get
                Return ResourceManager.GetString("AndBirthDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property And_() As String
            Get
                Return ResourceManager.GetString("And_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property And_CONV_MF_Birthday_CONV() As String
            Get
                Return ResourceManager.GetString("And_CONV_MF_Birthday_CONV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property And_Client_Type() As String
            Get
                Return ResourceManager.GetString("And_Client_Type", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property And_Created_By() As String
            Get
                Return ResourceManager.GetString("And_Created_By", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property And_Emp_ID() As String
            Get
                Return ResourceManager.GetString("And_Emp_ID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property And_SendMail() As String
            Get
                Return ResourceManager.GetString("And_SendMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Between() As String
            Get
                Return ResourceManager.GetString("Between", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BirthDate() As String
            Get
                Return ResourceManager.GetString("BirthDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BirthDateFromEnd() As String
            Get
                Return ResourceManager.GetString("BirthDateFromEnd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BirthReportFrom() As String
            Get
                Return ResourceManager.GetString("BirthReportFrom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Birthdatesummary() As String
            Get
                Return ResourceManager.GetString("Birthdatesummary", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CONV_MF_Birthdate_CONV() As String
            Get
                Return ResourceManager.GetString("CONV_MF_Birthdate_CONV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cashdr6675() As String
            Get
                Return ResourceManager.GetString("Cashdr6675", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ClSalPay() As String
            Get
                Return ResourceManager.GetString("ClSalPay", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ClientLabelAccess() As String
            Get
                Return ResourceManager.GetString("ClientLabelAccess", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ClientQuery() As String
            Get
                Return ResourceManager.GetString("ClientQuery", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ClientReportAccess() As String
            Get
                Return ResourceManager.GetString("ClientReportAccess", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ClientType80() As String
            Get
                Return ResourceManager.GetString("ClientType80", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ClientTypeQuery() As String
            Get
                Return ResourceManager.GetString("ClientTypeQuery", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ClientTypeTable() As String
            Get
                Return ResourceManager.GetString("ClientTypeTable", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Client_ID_() As String
            Get
                Return ResourceManager.GetString("Client_ID_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Client__() As String
            Get
                Return ResourceManager.GetString("Client__", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ColumnHead() As String
            Get
                Return ResourceManager.GetString("ColumnHead", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DayBal4561() As String
            Get
                Return ResourceManager.GetString("DayBal4561", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EmailOption1() As String
            Get
                Return ResourceManager.GetString("EmailOption1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EmailOption2() As String
            Get
                Return ResourceManager.GetString("EmailOption2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Email_Address() As String
            Get
                Return ResourceManager.GetString("Email_Address", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Emp_ID_() As String
            Get
                Return ResourceManager.GetString("Emp_ID_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FirstInFrom() As String
            Get
                Return ResourceManager.GetString("FirstInFrom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FirstInTo() As String
            Get
                Return ResourceManager.GetString("FirstInTo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FirstName() As String
            Get
                Return ResourceManager.GetString("FirstName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FirstVisit() As String
            Get
                Return ResourceManager.GetString("FirstVisit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property First_in_From() As String
            Get
                Return ResourceManager.GetString("First_in_From", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property First_in_To() As String
            Get
                Return ResourceManager.GetString("First_in_To", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property First_in__() As String
            Get
                Return ResourceManager.GetString("First_in__", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FromDate() As String
            Get
                Return ResourceManager.GetString("FromDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FromLastVisit() As String
            Get
                Return ResourceManager.GetString("FromLastVisit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GiScert() As String
            Get
                Return ResourceManager.GetString("GiScert", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GiftCert6647() As String
            Get
                Return ResourceManager.GetString("GiftCert6647", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GiftCertReportAccess() As String
            Get
                Return ResourceManager.GetString("GiftCertReportAccess", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GroupByClient() As String
            Get
                Return ResourceManager.GetString("GroupByClient", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Group_by_Name() As String
            Get
                Return ResourceManager.GetString("Group_by_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GrpEndDate() As String
            Get
                Return ResourceManager.GetString("GrpEndDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GrpEndEmp() As String
            Get
                Return ResourceManager.GetString("GrpEndEmp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GrpEndparenthesis() As String
            Get
                Return ResourceManager.GetString("GrpEndparenthesis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GrpNoEndDate() As String
            Get
                Return ResourceManager.GetString("GrpNoEndDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LIKE_() As String
            Get
                Return ResourceManager.GetString("LIKE_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LastInTo() As String
            Get
                Return ResourceManager.GetString("LastInTo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LastVisit() As String
            Get
                Return ResourceManager.GetString("LastVisit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Last_Visit_From() As String
            Get
                Return ResourceManager.GetString("Last_Visit_From", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Last_Visit_To() As String
            Get
                Return ResourceManager.GetString("Last_Visit_To", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Last_Visit__() As String
            Get
                Return ResourceManager.GetString("Last_Visit__", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Name() As String
            Get
                Return ResourceManager.GetString("Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NewGiCert() As String
            Get
                Return ResourceManager.GetString("NewGiCert", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Order_by_Birthdate() As String
            Get
                Return ResourceManager.GetString("Order_by_Birthdate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Order_by_Email() As String
            Get
                Return ResourceManager.GetString("Order_by_Email", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Order_by_Last_Visit() As String
            Get
                Return ResourceManager.GetString("Order_by_Last_Visit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Order_by_Name() As String
            Get
                Return ResourceManager.GetString("Order_by_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RetailAmountFormat() As String
            Get
                Return ResourceManager.GetString("RetailAmountFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SalesReportAccess() As String
            Get
                Return ResourceManager.GetString("SalesReportAccess", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Select_Am() As String
            Get
                Return ResourceManager.GetString("Select_Am", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Select_Display_Name_into_my_Panel_From_SolvaRex2_Employee_where_Name() As String
            Get
                Return ResourceManager.GetString("Select_Display_Name_into_my_Panel_From_SolvaRex2_Employee_where_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ServiceAmountFormat() As String
            Get
                Return ResourceManager.GetString("ServiceAmountFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ShowPrice() As String
            Get
                Return ResourceManager.GetString("ShowPrice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Single_quota() As String
            Get
                Return ResourceManager.GetString("Single_quota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Subtxnline() As String
            Get
                Return ResourceManager.GetString("Subtxnline", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Summary() As String
            Get
                Return ResourceManager.GetString("Summary", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TillOpen() As String
            Get
                Return ResourceManager.GetString("TillOpen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Two_Single_Quota() As String
            Get
                Return ResourceManager.GetString("Two_Single_Quota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Where() As String
            Get
                Return ResourceManager.GetString("Where", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Where_Client_Type() As String
            Get
                Return ResourceManager.GetString("Where_Client_Type", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Where_SendMail() As String
            Get
                Return ResourceManager.GetString("Where_SendMail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property _00__00() As String
            Get
                Return ResourceManager.GetString("_00__00", resourceCulture)
            End Get
        End Property
    End Module

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module adt

        Friend ReadOnly Property aang() As String
            Get
                Return Resources.ResourceManager.GetString("aang", Resources.Culture)
            End Get
        End Property
    End Module
End Namespace
