Option Strict Off
Option Explicit On

Imports Localization

Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EmailRulesDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmailRulesRow)
        
        Private _recordColumn01 As Global.System.Data.DataColumn
        
        Private _isEnabled As Global.System.Data.DataColumn
        
        Private _isLocked As Global.System.Data.DataColumn
        
        Private _isArchived As Global.System.Data.DataColumn
        
        Private _recordColumn05 As Global.System.Data.DataColumn
        
        Private _isDefault As Global.System.Data.DataColumn
        
        Private _priority As Global.System.Data.DataColumn
        
        Private _isHidden As Global.System.Data.DataColumn
        
        Private _rank As Global.System.Data.DataColumn
        
        Private _isReadOnly As Global.System.Data.DataColumn
        
        Private _level As Global.System.Data.DataColumn
        
        Private _isPinned As Global.System.Data.DataColumn
        
        Private _recordColumn13 As Global.System.Data.DataColumn
        
        Private _isSynced As Global.System.Data.DataColumn
        
        Private _recordColumn15 As Global.System.Data.DataColumn
        
        Private _isCached As Global.System.Data.DataColumn
        
        Private _attemptCount As Global.System.Data.DataColumn
        
        Private _isApproved As Global.System.Data.DataColumn
        
        Private _createdAt As Global.System.Data.DataColumn
        
        Private _isCompleted As Global.System.Data.DataColumn
        
        Private _recordColumn21 As Global.System.Data.DataColumn
        
        Private _isVerified As Global.System.Data.DataColumn
        
        Private _modifiedAt As Global.System.Data.DataColumn
        
        Private _isFailed As Global.System.Data.DataColumn
        
        Private _lastSeenAt As Global.System.Data.DataColumn
        
        Private _expiresAt As Global.System.Data.DataColumn
        
        Private _isPublished As Global.System.Data.DataColumn
        
        Private _recordColumn28 As Global.System.Data.DataColumn
        
        Private _batchSize As Global.System.Data.DataColumn
        
        Private _pageSize As Global.System.Data.DataColumn
        
        Private _pageCount As Global.System.Data.DataColumn
        
        Private _offset As Global.System.Data.DataColumn
        
        Private _limit As Global.System.Data.DataColumn
        
        Private _maxItems As Global.System.Data.DataColumn
        
        Private _recordColumn35 As Global.System.Data.DataColumn
        
        Private _cacheMinutes As Global.System.Data.DataColumn
        
        Private _recordColumn37 As Global.System.Data.DataColumn
        
        Private _isEnabledByDefault As Global.System.Data.DataColumn
        
        Private _recordColumn39 As Global.System.Data.DataColumn
        
        Private _recordColumn40 As Global.System.Data.DataColumn
        
        Private _isLegacy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddCertificate(ByVal recordColumn01 As Integer, ByVal isEnabled As Boolean, ByVal isLocked As Boolean, ByVal isArchived As Boolean, ByVal recordColumn05 As Integer, ByVal isDefault As Boolean, ByVal priority As Integer, ByVal isHidden As Boolean, ByVal rank As Integer, ByVal isReadOnly As Boolean, ByVal level As Integer, ByVal isPinned As Boolean, ByVal recordColumn13 As Integer, ByVal isSynced As Boolean, ByVal recordColumn15 As Integer, ByVal isCached As Boolean, ByVal attemptCount As Integer, ByVal isApproved As Boolean, ByVal createdAt As Date, ByVal isCompleted As Boolean, ByVal recordColumn21 As Date, ByVal isVerified As Boolean, ByVal modifiedAt As Date, ByVal isFailed As Boolean, ByVal lastSeenAt As Date, ByVal expiresAt As Date, ByVal isPublished As Boolean, ByVal recordColumn28 As Date, ByVal batchSize As Integer, ByVal pageSize As Integer, ByVal pageCount As Integer, ByVal offset As Integer, ByVal limit As Integer, ByVal maxItems As Integer, ByVal recordColumn35 As Integer, ByVal cacheMinutes As Integer, ByVal recordColumn37 As Integer, ByVal isEnabledByDefault As Boolean, ByVal recordColumn39 As Integer, ByVal recordColumn40 As String, ByVal isLegacy As Boolean) As EmailRulesRow
            Dim certificateRow As EmailRulesRow = Nothing
            Dim columnValuesArray() As Object = Nothing
            If Not ResourceStrings.IsFlagSet(4808) Then
                certificateRow = CType(Me.NewRow,EmailRulesRow)
                columnValuesArray = New Object(40) {}
                columnValuesArray(0) = recordColumn01
                columnValuesArray(1) = isEnabled
                columnValuesArray(2) = isLocked
                columnValuesArray(3) = isArchived
                columnValuesArray(4) = recordColumn05
                columnValuesArray(5) = isDefault
                columnValuesArray(6) = priority
                columnValuesArray(7) = isHidden
                columnValuesArray(8) = rank
                columnValuesArray(9) = isReadOnly
                columnValuesArray(10) = level
                columnValuesArray(11) = isPinned
                columnValuesArray(12) = recordColumn13
                columnValuesArray(13) = isSynced
                columnValuesArray(14) = recordColumn15
                columnValuesArray(15) = isCached
                columnValuesArray(16) = attemptCount
                columnValuesArray(17) = isApproved
                columnValuesArray(18) = createdAt
                columnValuesArray(19) = isCompleted
                columnValuesArray(20) = recordColumn21
                columnValuesArray(21) = isVerified
            End If
            columnValuesArray(22) = modifiedAt
            columnValuesArray(23) = isFailed
            columnValuesArray(24) = lastSeenAt
            columnValuesArray(25) = expiresAt
            columnValuesArray(26) = isPublished
            columnValuesArray(27) = recordColumn28
            columnValuesArray(28) = batchSize
            columnValuesArray(29) = pageSize
            columnValuesArray(30) = pageCount
            columnValuesArray(31) = offset
            columnValuesArray(32) = limit
            columnValuesArray(33) = maxItems
            columnValuesArray(34) = recordColumn35
            columnValuesArray(35) = cacheMinutes
            columnValuesArray(36) = recordColumn37
            columnValuesArray(37) = isEnabledByDefault
            columnValuesArray(38) = recordColumn39
            columnValuesArray(39) = recordColumn40
            columnValuesArray(40) = isLegacy
            certificateRow.ItemArray = columnValuesArray
            Me.Rows.Add(certificateRow)
            Return certificateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindByRecordId(ByVal recordId As Integer) As EmailRulesRow
            Return CType(Me.Rows.Find(New Object() {recordId}),EmailRulesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmailRulesDataTable = CType(MyBase.Clone,EmailRulesDataTable)
            cln.BindColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmailRulesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub BindColumns
            If ResourceStrings.IsFlagSet(4812) Then
                Return
            End If
            Me._recordColumn01 = MyBase.Columns(ResourceStrings.GetString(31582))
            Me._isEnabled = MyBase.Columns(ResourceStrings.GetString(289058))
            Me._isLocked = MyBase.Columns(ResourceStrings.GetString(290092))
            Me._isArchived = MyBase.Columns(ResourceStrings.GetString(290006))
            Me._recordColumn05 = MyBase.Columns(ResourceStrings.GetString(289958))
            Me._isDefault = MyBase.Columns(ResourceStrings.GetString(290238))
            Me._priority = MyBase.Columns(ResourceStrings.GetString(289864))
            Me._isHidden = MyBase.Columns(ResourceStrings.GetString(290132))
            Me._rank = MyBase.Columns(ResourceStrings.GetString(289710))
            Me._isReadOnly = MyBase.Columns(ResourceStrings.GetString(289500))
            Me._level = MyBase.Columns(ResourceStrings.GetString(289484))
            Me._isPinned = MyBase.Columns(ResourceStrings.GetString(288750))
            Me._recordColumn13 = MyBase.Columns(ResourceStrings.GetString(289304))
            Me._isSynced = MyBase.Columns(ResourceStrings.GetString(288958))
            Me._recordColumn15 = MyBase.Columns(ResourceStrings.GetString(289372))
            Me._isCached = MyBase.Columns(ResourceStrings.GetString(288842))
            Me._attemptCount = MyBase.Columns(ResourceStrings.GetString(288724))
            Me._isApproved = MyBase.Columns(ResourceStrings.GetString(291700))
            Me._createdAt = MyBase.Columns(ResourceStrings.GetString(291674))
            Me._isCompleted = MyBase.Columns(ResourceStrings.GetString(291380))
            Me._recordColumn21 = MyBase.Columns(ResourceStrings.GetString(291580))
            Me._isVerified = MyBase.Columns(ResourceStrings.GetString(291246))
            Me._modifiedAt = MyBase.Columns(ResourceStrings.GetString(291516))
            Me._isFailed = MyBase.Columns(ResourceStrings.GetString(291174))
            Me._lastSeenAt = MyBase.Columns(ResourceStrings.GetString(291452))
            Me._expiresAt = MyBase.Columns(ResourceStrings.GetString(294388))
            Me._isPublished = MyBase.Columns(ResourceStrings.GetString(290606))
            Me._recordColumn28 = MyBase.Columns(ResourceStrings.GetString(556370))
            Me._batchSize = MyBase.Columns(ResourceStrings.GetString(289928))
            Me._pageSize = MyBase.Columns(ResourceStrings.GetString(289782))
            Me._pageCount = MyBase.Columns(ResourceStrings.GetString(289634))
            Me._offset = MyBase.Columns(ResourceStrings.GetString(289410))
            Me._limit = MyBase.Columns(ResourceStrings.GetString(289224))
            Me._maxItems = MyBase.Columns(ResourceStrings.GetString(289342))
            Me._recordColumn35 = MyBase.Columns(ResourceStrings.GetString(288646))
            Me._cacheMinutes = MyBase.Columns(ResourceStrings.GetString(290400))
            Me._recordColumn37 = MyBase.Columns(ResourceStrings.GetString(291318))
            Me._isEnabledByDefault = MyBase.Columns(ResourceStrings.GetString(556408))
            Me._recordColumn39 = MyBase.Columns(ResourceStrings.GetString(290780))
            Me._recordColumn40 = MyBase.Columns(ResourceStrings.GetString(290970))
            Me._isLegacy = MyBase.Columns(ResourceStrings.GetString(288476))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub CreateColumns
            If ResourceStrings.IsFlagSet(4816) Then
                Me._recordColumn01 = New Global.System.Data.DataColumn(ResourceStrings.GetString(31582), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn01)
                Me._isEnabled = New Global.System.Data.DataColumn(ResourceStrings.GetString(289058), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isEnabled)
                Me._isLocked = New Global.System.Data.DataColumn(ResourceStrings.GetString(290092), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isLocked)
                Me._isArchived = New Global.System.Data.DataColumn(ResourceStrings.GetString(290006), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isArchived)
                Me._recordColumn05 = New Global.System.Data.DataColumn(ResourceStrings.GetString(289958), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn05)
                Me._isDefault = New Global.System.Data.DataColumn(ResourceStrings.GetString(290238), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isDefault)
                Me._priority = New Global.System.Data.DataColumn(ResourceStrings.GetString(289864), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._priority)
                Me._isHidden = New Global.System.Data.DataColumn(ResourceStrings.GetString(290132), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isHidden)
                Me._rank = New Global.System.Data.DataColumn(ResourceStrings.GetString(289710), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._rank)
                Me._isReadOnly = New Global.System.Data.DataColumn(ResourceStrings.GetString(289500), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isReadOnly)
                Me._level = New Global.System.Data.DataColumn(ResourceStrings.GetString(289484), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._level)
                Me._isPinned = New Global.System.Data.DataColumn(ResourceStrings.GetString(288750), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isPinned)
                Me._recordColumn13 = New Global.System.Data.DataColumn(ResourceStrings.GetString(289304), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn13)
                Me._isSynced = New Global.System.Data.DataColumn(ResourceStrings.GetString(288958), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isSynced)
                Me._recordColumn15 = New Global.System.Data.DataColumn(ResourceStrings.GetString(289372), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn15)
                Me._isCached = New Global.System.Data.DataColumn(ResourceStrings.GetString(288842), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isCached)
                Me._attemptCount = New Global.System.Data.DataColumn(ResourceStrings.GetString(288724), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._attemptCount)
                Me._isApproved = New Global.System.Data.DataColumn(ResourceStrings.GetString(291700), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isApproved)
                Me._createdAt = New Global.System.Data.DataColumn(ResourceStrings.GetString(291674), GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._createdAt)
                Me._isCompleted = New Global.System.Data.DataColumn(ResourceStrings.GetString(291380), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isCompleted)
                Me._recordColumn21 = New Global.System.Data.DataColumn(ResourceStrings.GetString(291580), GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn21)
                Me._isVerified = New Global.System.Data.DataColumn(ResourceStrings.GetString(291246), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isVerified)
                Me._modifiedAt = New Global.System.Data.DataColumn(ResourceStrings.GetString(291516), GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._modifiedAt)
                Me._isFailed = New Global.System.Data.DataColumn(ResourceStrings.GetString(291174), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isFailed)
                Me._lastSeenAt = New Global.System.Data.DataColumn(ResourceStrings.GetString(291452), GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._lastSeenAt)
                Me._expiresAt = New Global.System.Data.DataColumn(ResourceStrings.GetString(294388), GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._expiresAt)
                Me._isPublished = New Global.System.Data.DataColumn(ResourceStrings.GetString(290606), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isPublished)
                Me._recordColumn28 = New Global.System.Data.DataColumn(ResourceStrings.GetString(556370), GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn28)
                Me._batchSize = New Global.System.Data.DataColumn(ResourceStrings.GetString(289928), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._batchSize)
                Me._pageSize = New Global.System.Data.DataColumn(ResourceStrings.GetString(289782), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._pageSize)
                Me._pageCount = New Global.System.Data.DataColumn(ResourceStrings.GetString(289634), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._pageCount)
                Me._offset = New Global.System.Data.DataColumn(ResourceStrings.GetString(289410), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._offset)
                Me._limit = New Global.System.Data.DataColumn(ResourceStrings.GetString(289224), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._limit)
                Me._maxItems = New Global.System.Data.DataColumn(ResourceStrings.GetString(289342), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._maxItems)
                Me._recordColumn35 = New Global.System.Data.DataColumn(ResourceStrings.GetString(288646), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn35)
                Me._cacheMinutes = New Global.System.Data.DataColumn(ResourceStrings.GetString(290400), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._cacheMinutes)
                Me._recordColumn37 = New Global.System.Data.DataColumn(ResourceStrings.GetString(291318), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn37)
                Me._isEnabledByDefault = New Global.System.Data.DataColumn(ResourceStrings.GetString(556408), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isEnabledByDefault)
                Me._recordColumn39 = New Global.System.Data.DataColumn(ResourceStrings.GetString(290780), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn39)
                Me._recordColumn40 = New Global.System.Data.DataColumn(ResourceStrings.GetString(290970), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._recordColumn40)
                Me._isLegacy = New Global.System.Data.DataColumn(ResourceStrings.GetString(288476), GetType(Global.System.Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._isLegacy)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint(ResourceStrings.GetString(507112), New Global.System.Data.DataColumn() {Me._recordColumn01}, true))
                Me._recordColumn01.AllowDBNull = false
                Me._recordColumn01.Unique = true
                Me._isApproved.DefaultValue = false
                Me._isCompleted.Caption = ResourceStrings.GetString(291700)
                Me._isCompleted.DefaultValue = false
                Me._recordColumn21.Caption = ResourceStrings.GetString(291674)
                Me._isVerified.Caption = ResourceStrings.GetString(291700)
                Me._isVerified.DefaultValue = false
                Me._modifiedAt.Caption = ResourceStrings.GetString(291674)
                Me._isFailed.Caption = ResourceStrings.GetString(291700)
                Me._isFailed.DefaultValue = false
                Me._lastSeenAt.Caption = ResourceStrings.GetString(291674)
                Me._isPublished.Caption = ResourceStrings.GetString(291700)
                Me._isPublished.DefaultValue = false
                Me._recordColumn28.Caption = ResourceStrings.GetString(294388)
                Me._batchSize.DefaultValue = 0
                Me._pageSize.Caption = ResourceStrings.GetString(289928)
                Me._pageSize.DefaultValue = 0
                Me._pageCount.Caption = ResourceStrings.GetString(289928)
                Me._pageCount.DefaultValue = 0
                Me._offset.Caption = ResourceStrings.GetString(289928)
                Me._offset.DefaultValue = 0
                Me._limit.Caption = ResourceStrings.GetString(289928)
                Me._limit.DefaultValue = 0
                Me._maxItems.Caption = ResourceStrings.GetString(289928)
                Me._maxItems.DefaultValue = 0
                Me._recordColumn35.DefaultValue = 0
                Me._cacheMinutes.DefaultValue = 60
                Me._recordColumn37.DefaultValue = 30
                Me._isEnabledByDefault.DefaultValue = false
                Me._recordColumn39.DefaultValue = 1
                Me._isLegacy.DefaultValue = false
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewCertificateRow() As EmailRulesRow
            Return CType(Me.NewRow,EmailRulesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmailRulesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmailRulesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RowChangedEvent) Is Nothing) Then
                RaiseEvent RowChanged(Me, New EmailRulesRowChangeEvent(CType(e.Row,EmailRulesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RowChangingEvent) Is Nothing) Then
                RaiseEvent RowChanging(Me, New EmailRulesRowChangeEvent(CType(e.Row,EmailRulesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RowDeletedEvent) Is Nothing) Then
                RaiseEvent RowDeleted(Me, New EmailRulesRowChangeEvent(CType(e.Row,EmailRulesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RowDeletingEvent) Is Nothing) Then
                RaiseEvent RowDeleting(Me, New EmailRulesRowChangeEvent(CType(e.Row,EmailRulesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveCertificateRow(ByVal row As EmailRulesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = ResourceStrings.GetString(195406)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = ResourceStrings.GetString(195474)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = ResourceStrings.GetString(195560)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = ResourceStrings.GetString(195582)
            attribute2.FixedValue = ResourceStrings.GetString(556442)
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EmailSettingsDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmailSettingsRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _descriptionColumn As Global.System.Data.DataColumn
        
        Private _createdColumn As Global.System.Data.DataColumn
        
        Private _modifiedColumn As Global.System.Data.DataColumn
        
        Private _ownerColumn As Global.System.Data.DataColumn
        
        Private _algorithmColumn As Global.System.Data.DataColumn
        
        Private _categoryColumn As Global.System.Data.DataColumn
        
        Private _signatureColumn As Global.System.Data.DataColumn
        
        Private _sortOrderColumn As Global.System.Data.DataColumn
        
        Private _parentIdColumn As Global.System.Data.DataColumn
        
        Private _keyUsageColumn As Global.System.Data.DataColumn
        
        Private _extensionsColumn As Global.System.Data.DataColumn
        
        Private _isRevokedColumn As Global.System.Data.DataColumn
        
        Private _isTrustedColumn As Global.System.Data.DataColumn
        
        Private _isExpiredColumn As Global.System.Data.DataColumn
        
        Private _checksumColumn As Global.System.Data.DataColumn
        
        Private _rawDataColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Bootstrap.AppBootstrap.Initialize()
            Me.TableName = ResourceStrings.GetString(281880)
            Me.BeginInit
            Me.CreateColumns
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Bootstrap.AppBootstrap.Initialize()
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._idColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me._descriptionColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me._createdColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ModifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me._modifiedColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OwnerColumn() As Global.System.Data.DataColumn
            Get
                Return Me._ownerColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me._algorithmColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me._categoryColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TagColumn() As Global.System.Data.DataColumn
            Get
                Return Me._signatureColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SortOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me._sortOrderColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ParentIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me._parentIdColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me._keyUsageColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TargetColumn() As Global.System.Data.DataColumn
            Get
                Return Me._extensionsColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me._isRevokedColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me._isTrustedColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LocaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me._isExpiredColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ChecksumColumn() As Global.System.Data.DataColumn
            Get
                Return Me._checksumColumn
            End Get
        End Property
        
    End Class
    
End Class
End Namespace
