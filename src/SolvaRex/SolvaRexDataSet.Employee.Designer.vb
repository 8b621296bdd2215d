Imports Localization

Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmployeeDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _nameColumn As Global.System.Data.DataColumn
        
        Private _openingColumn As Global.System.Data.DataColumn
        
        Private _closingColumn As Global.System.Data.DataColumn
        
        Private _countColumn As Global.System.Data.DataColumn
        
        Private _noteColumn As Global.System.Data.DataColumn
        
        Private _codeColumn As Global.System.Data.DataColumn
        
        Private _firstNameColumn As Global.System.Data.DataColumn
        
        Private _lastNameColumn As Global.System.Data.DataColumn
        
        Private _ageColumn As Global.System.Data.DataColumn
        
        Private _activeColumn As Global.System.Data.DataColumn
        
        Private _recordColumn12 As Global.System.Data.DataColumn
        
        Private _recordColumn13 As Global.System.Data.DataColumn
        
        Private _recordColumn14 As Global.System.Data.DataColumn
        
        Private _recordColumn15 As Global.System.Data.DataColumn
        
        Private _recordColumn16 As Global.System.Data.DataColumn
        
        Private _periodColumn As Global.System.Data.DataColumn
        
        Private _recordColumn18 As Global.System.Data.DataColumn
        
        Private _premiumColumn As Global.System.Data.DataColumn
        
        Private _deductibleColumn As Global.System.Data.DataColumn
        
        Private _recordColumn21 As Global.System.Data.DataColumn
        
        Private _rebateColumn As Global.System.Data.DataColumn
        
        Private _recordColumn23 As Global.System.Data.DataColumn
        
        Private _recordColumn24 As Global.System.Data.DataColumn
        
        Private _heightColumn As Global.System.Data.DataColumn
        
        Private _recordColumn26 As Global.System.Data.DataColumn
        
        Private _depthColumn As Global.System.Data.DataColumn
        
        Private _ratioColumn As Global.System.Data.DataColumn
        
        Private _recordColumn29 As Global.System.Data.DataColumn
        
        Private _endColumn As Global.System.Data.DataColumn
        
        Private _recordColumn31 As Global.System.Data.DataColumn
        
        Private _bandColumn As Global.System.Data.DataColumn
        
        Private _priceColumn As Global.System.Data.DataColumn
        
        Private _recordColumn34 As Global.System.Data.DataColumn
        
        Private _gradeColumn As Global.System.Data.DataColumn
        
        Private _recordColumn36 As Global.System.Data.DataColumn
        
        Private _rankColumn As Global.System.Data.DataColumn
        
        Private _phaseColumn As Global.System.Data.DataColumn
        
        Private _cycleColumn As Global.System.Data.DataColumn
        
        Private _issuedColumn As Global.System.Data.DataColumn
        
        Private _recordColumn41 As Global.System.Data.DataColumn
        
        Private _feeColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me._priceColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me._recordColumn34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LimitColumn() As Global.System.Data.DataColumn
            Get
                Return Me._gradeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReserveColumn() As Global.System.Data.DataColumn
            Get
                Return Me._recordColumn36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MinimumColumn() As Global.System.Data.DataColumn
            Get
                Return Me._rankColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MaximumColumn() As Global.System.Data.DataColumn
            Get
                Return Me._phaseColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OffsetColumn() As Global.System.Data.DataColumn
            Get
                Return Me._cycleColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LockedColumn() As Global.System.Data.DataColumn
            Get
                Return Me._issuedColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExpiryColumn() As Global.System.Data.DataColumn
            Get
                Return Me._recordColumn41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me._feeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EmployeeRow
            Get
                Return CType(Me.Rows(index), EmployeeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event ValroLixRowChanging As EmployeeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event ValroLixRowChanged As EmployeeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event ValroLixRowDeleting As EmployeeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event ValroLixRowDeleted As EmployeeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddValroLixRow(ByVal row As EmployeeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddValroLixRow(ByVal name As String, ByVal opening As Decimal, ByVal closing As Decimal, ByVal countValue As Integer, ByVal note As String, ByVal code As Date, ByVal firstName As String, ByVal lastName As String, ByVal age As String, ByVal active As Boolean, ByVal record12 As String, ByVal record13 As Integer, ByVal record14 As Boolean, ByVal record15 As Boolean, ByVal record16 As Integer, ByVal period As Integer, ByVal record18 As Integer, ByVal premium As Decimal, ByVal deductible As Decimal, ByVal record21 As Decimal, ByVal rebate As Decimal, ByVal record23 As Decimal, ByVal record24 As Decimal, ByVal height As Decimal, ByVal record26 As Decimal, ByVal depth As Decimal, ByVal ratio As Decimal, ByVal record29 As Decimal, ByVal endValue As Decimal, ByVal record31 As Decimal, ByVal band As Decimal, ByVal price As Decimal, ByVal record34 As Decimal, ByVal grade As Decimal, ByVal record36 As Decimal, ByVal rank As Decimal, ByVal phase As Decimal, ByVal cycle As Decimal, ByVal issued As Boolean, ByVal record41 As Boolean, ByVal fee As Decimal) As EmployeeRow
            Dim newRow As EmployeeRow = CType(Me.NewRow, EmployeeRow)
            Dim values() As Object = New Object(41) {}
            values(0) = Nothing
            values(1) = name
            values(2) = opening
            values(3) = closing
            values(4) = countValue
            values(5) = note
            values(6) = code
            values(7) = firstName
            values(8) = lastName
            values(9) = age
            values(10) = active
            values(11) = record12
            values(12) = record13
            values(13) = record14
            values(14) = record15
            values(15) = record16
            values(16) = period
            values(17) = record18
            values(18) = premium
            values(19) = deductible
            values(20) = record21
            values(21) = rebate
            values(22) = record23
            values(23) = record24
            values(24) = height
            values(25) = record26
            values(26) = depth
            values(27) = ratio
            values(28) = record29
            values(29) = endValue
            values(30) = record31
            values(31) = band
            values(32) = price
            values(33) = record34
            values(34) = grade
            values(35) = record36
            values(36) = rank
            values(37) = phase
            values(38) = cycle
            values(39) = issued
            values(40) = record41
            values(41) = fee
            Dim columnValuesArray() As Object = values
            newRow.ItemArray = columnValuesArray
            Me.Rows.Add(newRow)
            Return newRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindById(ByVal id As Integer) As EmployeeRow
            Return CType(Me.Rows.Find(New Object() {id}), EmployeeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmployeeDataTable = CType(MyBase.Clone, EmployeeDataTable)
            cln.InitVars()
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmployeeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns(ResourceStrings.aced(17922))
            Me._nameColumn = MyBase.Columns(ResourceStrings.aced(17938))
            Me._openingColumn = MyBase.Columns(ResourceStrings.aced(44806))
            Me._closingColumn = MyBase.Columns(ResourceStrings.aced(44840))
            Me._countColumn = MyBase.Columns(ResourceStrings.aced(555384))
            Me._noteColumn = MyBase.Columns(ResourceStrings.aced(45006))
            Me._codeColumn = MyBase.Columns(ResourceStrings.aced(37138))
            Me._firstNameColumn = MyBase.Columns(ResourceStrings.aced(45024))
            Me._lastNameColumn = MyBase.Columns(ResourceStrings.aced(45046))
            Me._ageColumn = MyBase.Columns(ResourceStrings.aced(25648))
            Me._activeColumn = MyBase.Columns(ResourceStrings.aced(17950))
            Me._recordColumn12 = MyBase.Columns(ResourceStrings.aced(20782))
            Me._recordColumn13 = MyBase.Columns(ResourceStrings.aced(32876))
            Me._recordColumn14 = MyBase.Columns(ResourceStrings.aced(32898))
            Me._recordColumn15 = MyBase.Columns(ResourceStrings.aced(292186))
            Me._recordColumn16 = MyBase.Columns(ResourceStrings.aced(320650))
            Me._periodColumn = MyBase.Columns(ResourceStrings.aced(321264))
            Me._recordColumn18 = MyBase.Columns(ResourceStrings.aced(320678))
            Me._premiumColumn = MyBase.Columns(ResourceStrings.aced(320704))
            Me._deductibleColumn = MyBase.Columns(ResourceStrings.aced(320816))
            Me._recordColumn21 = MyBase.Columns(ResourceStrings.aced(320928))
            Me._rebateColumn = MyBase.Columns(ResourceStrings.aced(321040))
            Me._recordColumn23 = MyBase.Columns(ResourceStrings.aced(321152))
            Me._recordColumn24 = MyBase.Columns(ResourceStrings.aced(320734))
            Me._heightColumn = MyBase.Columns(ResourceStrings.aced(320846))
            Me._recordColumn26 = MyBase.Columns(ResourceStrings.aced(320958))
            Me._depthColumn = MyBase.Columns(ResourceStrings.aced(321070))
            Me._ratioColumn = MyBase.Columns(ResourceStrings.aced(321182))
            Me._recordColumn29 = MyBase.Columns(ResourceStrings.aced(320760))
            Me._endColumn = MyBase.Columns(ResourceStrings.aced(320872))
            Me._recordColumn31 = MyBase.Columns(ResourceStrings.aced(320984))
            Me._bandColumn = MyBase.Columns(ResourceStrings.aced(321096))
            Me._priceColumn = MyBase.Columns(ResourceStrings.aced(321208))
            Me._recordColumn34 = MyBase.Columns(ResourceStrings.aced(320790))
            Me._gradeColumn = MyBase.Columns(ResourceStrings.aced(320902))
            Me._recordColumn36 = MyBase.Columns(ResourceStrings.aced(321014))
            Me._rankColumn = MyBase.Columns(ResourceStrings.aced(321126))
            Me._phaseColumn = MyBase.Columns(ResourceStrings.aced(321238))
            Me._cycleColumn = MyBase.Columns(ResourceStrings.aced(321290))
            Me._issuedColumn = MyBase.Columns(ResourceStrings.aced(321316))
            Me._recordColumn41 = MyBase.Columns(ResourceStrings.aced(321362))
            Me._feeColumn = MyBase.Columns(ResourceStrings.aced(321388))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me._idColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(17922), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._nameColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(17938), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nameColumn)
            Me._openingColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(44806), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._openingColumn)
            Me._closingColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(44840), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._closingColumn)
            Me._countColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(555384), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._countColumn)
            Me._noteColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(45006), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._noteColumn)
            Me._codeColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(37138), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._codeColumn)
            Me._firstNameColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(45024), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._firstNameColumn)
            Me._lastNameColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(45046), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._lastNameColumn)
            Me._ageColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(25648), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._ageColumn)
            Me._activeColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(17950), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._activeColumn)
            Me._recordColumn12 = New Global.System.Data.DataColumn(ResourceStrings.aced(20782), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn12)
            Me._recordColumn13 = New Global.System.Data.DataColumn(ResourceStrings.aced(32876), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn13)
            Me._recordColumn14 = New Global.System.Data.DataColumn(ResourceStrings.aced(32898), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn14)
            Me._recordColumn15 = New Global.System.Data.DataColumn(ResourceStrings.aced(292186), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn15)
            Me._recordColumn16 = New Global.System.Data.DataColumn(ResourceStrings.aced(320650), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn16)
            Me._periodColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321264), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._periodColumn)
            Me._recordColumn18 = New Global.System.Data.DataColumn(ResourceStrings.aced(320678), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn18)
            Me._premiumColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(320704), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._premiumColumn)
            Me._deductibleColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(320816), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._deductibleColumn)
            Me._recordColumn21 = New Global.System.Data.DataColumn(ResourceStrings.aced(320928), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn21)
            Me._rebateColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321040), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._rebateColumn)
            Me._recordColumn23 = New Global.System.Data.DataColumn(ResourceStrings.aced(321152), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn23)
            Me._recordColumn24 = New Global.System.Data.DataColumn(ResourceStrings.aced(320734), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn24)
            Me._heightColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(320846), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._heightColumn)
            Me._recordColumn26 = New Global.System.Data.DataColumn(ResourceStrings.aced(320958), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn26)
            Me._depthColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321070), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._depthColumn)
            Me._ratioColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321182), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._ratioColumn)
            Me._recordColumn29 = New Global.System.Data.DataColumn(ResourceStrings.aced(320760), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn29)
            Me._endColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(320872), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._endColumn)
            Me._recordColumn31 = New Global.System.Data.DataColumn(ResourceStrings.aced(320984), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn31)
            Me._bandColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321096), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._bandColumn)
            Me._priceColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321208), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._priceColumn)
            Me._recordColumn34 = New Global.System.Data.DataColumn(ResourceStrings.aced(320790), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn34)
            Me._gradeColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(320902), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._gradeColumn)
            Me._recordColumn36 = New Global.System.Data.DataColumn(ResourceStrings.aced(321014), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn36)
            Me._rankColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321126), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._rankColumn)
            Me._phaseColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321238), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._phaseColumn)
            Me._cycleColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321290), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._cycleColumn)
            Me._issuedColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321316), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._issuedColumn)
            Me._recordColumn41 = New Global.System.Data.DataColumn(ResourceStrings.aced(321362), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._recordColumn41)
            Me._feeColumn = New Global.System.Data.DataColumn(ResourceStrings.aced(321388), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._feeColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(ResourceStrings.aced(507112), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AutoIncrement = true
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
            Me._nameColumn.DefaultValue = CType("",String)
            Me._nameColumn.MaxLength = 50
            Me._openingColumn.DefaultValue = CType(0,Decimal)
            Me._closingColumn.DefaultValue = CType(0,Decimal)
            Me._countColumn.DefaultValue = CType(0,Integer)
            Me._noteColumn.DefaultValue = CType("",String)
            Me._activeColumn.DefaultValue = CType(true,Boolean)
            Me._recordColumn14.DefaultValue = CType(false,Boolean)
            Me._recordColumn15.DefaultValue = CType(false,Boolean)
            Me._recordColumn16.DefaultValue = CType(0,Integer)
            Me._periodColumn.Caption = ResourceStrings.aced(320678)
            Me._periodColumn.DefaultValue = CType(0,Integer)
            Me._recordColumn18.DefaultValue = CType(0,Integer)
            Me._premiumColumn.DefaultValue = CType(0,Decimal)
            Me._deductibleColumn.Caption = ResourceStrings.aced(320704)
            Me._deductibleColumn.DefaultValue = CType(0,Decimal)
            Me._recordColumn21.Caption = ResourceStrings.aced(320704)
            Me._recordColumn21.DefaultValue = CType(0,Decimal)
            Me._rebateColumn.Caption = ResourceStrings.aced(320704)
            Me._rebateColumn.DefaultValue = CType(0,Decimal)
            Me._recordColumn23.DefaultValue = CType(0,Decimal)
            Me._recordColumn24.Caption = ResourceStrings.aced(555404)
            Me._recordColumn24.DefaultValue = CType(0,Decimal)
            Me._heightColumn.Caption = ResourceStrings.aced(555404)
            Me._heightColumn.DefaultValue = CType(0,Decimal)
            Me._recordColumn26.Caption = ResourceStrings.aced(555404)
            Me._recordColumn26.DefaultValue = CType(0,Decimal)
            Me._depthColumn.Caption = ResourceStrings.aced(555404)
            Me._depthColumn.DefaultValue = CType(0,Decimal)
            Me._ratioColumn.DefaultValue = CType(0,Decimal)
            Me._recordColumn29.Caption = ResourceStrings.aced(555428)
            Me._recordColumn29.DefaultValue = CType(0,Decimal)
            Me._endColumn.Caption = ResourceStrings.aced(555428)
            Me._endColumn.DefaultValue = CType(0,Decimal)
            Me._recordColumn31.Caption = ResourceStrings.aced(555428)
            Me._recordColumn31.DefaultValue = CType(0,Decimal)
            Me._bandColumn.Caption = ResourceStrings.aced(555428)
            Me._bandColumn.DefaultValue = CType(0,Decimal)
            Me._priceColumn.DefaultValue = CType(0,Decimal)
            Me._recordColumn34.Caption = ResourceStrings.aced(555456)
            Me._recordColumn34.DefaultValue = CType(0,Decimal)
            Me._gradeColumn.Caption = ResourceStrings.aced(555456)
            Me._gradeColumn.DefaultValue = CType(0,Decimal)
            Me._recordColumn36.Caption = ResourceStrings.aced(555456)
            Me._recordColumn36.DefaultValue = CType(0,Decimal)
            Me._rankColumn.Caption = ResourceStrings.aced(555456)
            Me._rankColumn.DefaultValue = CType(0,Decimal)
            Me._phaseColumn.DefaultValue = CType(0,Decimal)
            Me._cycleColumn.DefaultValue = CType(0,Decimal)
            Me._recordColumn41.DefaultValue = CType(false,Boolean)
            Me._feeColumn.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewValroLixRow() As EmployeeRow
            Return CType(Me.NewRow, EmployeeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ValroLixRowChanged(Me, New EmployeeRowChangeEvent(CType(e.Row, EmployeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ValroLixRowChanging(Me, New EmployeeRowChangeEvent(CType(e.Row, EmployeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ValroLixRowDeleted(Me, New EmployeeRowChangeEvent(CType(e.Row, EmployeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ValroLixRowDeleting(Me, New EmployeeRowChangeEvent(CType(e.Row, EmployeeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveValroLixRow(ByVal row As EmployeeRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
End Namespace
