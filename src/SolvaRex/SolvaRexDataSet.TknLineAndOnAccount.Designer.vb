Option Strict Off
Option Explicit On

Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TknLineDataTable
        Inherits Global.System.Data.TypedTableBase(Of TknLineRow)
        
        Private _column01 As Global.System.Data.DataColumn
        
        Private _column02 As Global.System.Data.DataColumn
        
        Private _column03 As Global.System.Data.DataColumn
        
        Private _column04 As Global.System.Data.DataColumn
        
        Private _itemColumn As Global.System.Data.DataColumn
        
        Private _column06 As Global.System.Data.DataColumn
        
        Private _codeColumn As Global.System.Data.DataColumn
        
        Private _column08 As Global.System.Data.DataColumn
        
        Private _column09 As Global.System.Data.DataColumn
        
        Private _column10 As Global.System.Data.DataColumn
        
        Private _column11 As Global.System.Data.DataColumn
        
        Private _balanceColumn As Global.System.Data.DataColumn
        
        Private _column13 As Global.System.Data.DataColumn
        
        Private _amountColumn As Global.System.Data.DataColumn
        
        Private _column15 As Global.System.Data.DataColumn
        
        Private _column16 As Global.System.Data.DataColumn
        
        Private _categoryColumn As Global.System.Data.DataColumn
        
        Private _column18 As Global.System.Data.DataColumn
        
        Private _column19 As Global.System.Data.DataColumn
        
        Private _column20 As Global.System.Data.DataColumn
        
        Private _column21 As Global.System.Data.DataColumn
        
        Private _activeColumn As Global.System.Data.DataColumn
        
        Private _column23 As Global.System.Data.DataColumn
        
        Private _closedColumn As Global.System.Data.DataColumn
        
        Private _column25 As Global.System.Data.DataColumn
        
        Private _column26 As Global.System.Data.DataColumn
        
        Private _column27 As Global.System.Data.DataColumn
        
        Private _column28 As Global.System.Data.DataColumn
        
        Private _column29 As Global.System.Data.DataColumn
        
        Private _column30 As Global.System.Data.DataColumn
        
        Private _rowChangedHandler As TknLineRowChangeEventHandler
        
        Private _rowChangedHandler2 As TknLineRowChangeEventHandler
        
        Private _rowDeletedHandler As TknLineRowChangeEventHandler
        
        Private _rowDeletedHandler2 As TknLineRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitColumns()
            Me._column01 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(54690), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column01)
            Me._column02 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(42002), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column02)
            Me._column03 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(444780), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column03)
            Me._column04 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(45006), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column04)
            Me._itemColumn = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(35762), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._itemColumn.ExtendedProperties.Add(Localization.ResourceStrings.aced(555776), Localization.ResourceStrings.aced(35762))
            Me._itemColumn.ExtendedProperties.Add(Localization.ResourceStrings.aced(555838), Localization.ResourceStrings.aced(555904))
            Me._itemColumn.ExtendedProperties.Add(Localization.ResourceStrings.aced(555928), Localization.ResourceStrings.aced(555992))
            Me._itemColumn.ExtendedProperties.Add(Localization.ResourceStrings.aced(556016), Localization.ResourceStrings.aced(35762))
            MyBase.Columns.Add(Me._itemColumn)
            Me._column06 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(41458), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column06)
            Me._codeColumn = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(469404), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._codeColumn)
            Me._column08 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(2392), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column08)
            Me._column09 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(37610), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column09)
            Me._column10 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(444794), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column10)
            Me._column11 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(469024), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column11)
            Me._balanceColumn = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(256), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._balanceColumn)
            Me._column13 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(42072), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column13)
            Me._amountColumn = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(469750), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._amountColumn)
            Me._column15 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(41106), GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column15)
            Me._column16 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(41128), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column16)
            Me._categoryColumn = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(41478), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._categoryColumn)
            Me._column18 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(41154), GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column18)
            Me._column19 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(25562), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column19)
            Me._column20 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(3024), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column20)
            Me._column21 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(2288), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column21)
            Me._activeColumn = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(18792), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._activeColumn)
            Me._column23 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(421978), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column23)
            Me._closedColumn = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(470128), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._closedColumn)
            Me._column25 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(2992), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column25)
            Me._column26 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(3008), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column26)
            Me._column27 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(555726), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column27)
            Me._column28 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(25464), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column28)
            Me._column29 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(555744), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column29)
            Me._column30 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(470270), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column30)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Localization.ResourceStrings.aced(507112), New Global.System.Data.DataColumn() {Me._column01}, true))
            Me._column01.AutoIncrement = true
            Me._column01.AllowDBNull = false
            Me._column01.Unique = true
            Me._itemColumn.MaxLength = 50
            Me._column08.MaxLength = 128
            Me._column09.DefaultValue = CType(1,Integer)
            Me._column10.DefaultValue = CType(0,Decimal)
            Me._column11.DefaultValue = CType(0,Decimal)
            Me._balanceColumn.DefaultValue = CType(0,Decimal)
            Me._column13.DefaultValue = CType(0,Decimal)
            Me._column18.ReadOnly = true
            Me._column18.DefaultValue = CType(0R,Double)
            Me._column19.DefaultValue = Localization.ResourceStrings.aced(324364)
            Me._activeColumn.DefaultValue = CType(true,Boolean)
            Me._column23.DefaultValue = CType(0,Decimal)
            Me._closedColumn.DefaultValue = CType(false,Boolean)
            Me._column25.DefaultValue = CType(0,Integer)
            Me._column26.DefaultValue = CType(0,Integer)
            Me._column29.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewCertificateRow() As TknLineRow
            Return CType(Me.NewRow,TknLineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TknLineRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TknLineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler2) Is Nothing) Then
                Me._rowChangedHandler2.Invoke(Me, New TknLineRowChangeEvent(CType(e.Row,TknLineRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Me._rowChangedHandler.Invoke(Me, New TknLineRowChangeEvent(CType(e.Row,TknLineRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler2) Is Nothing) Then
                Me._rowDeletedHandler2.Invoke(Me, New TknLineRowChangeEvent(CType(e.Row,TknLineRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Me._rowDeletedHandler.Invoke(Me, New TknLineRowChangeEvent(CType(e.Row,TknLineRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveCertificateRow(ByVal row As TknLineRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            Dim complexType As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = Localization.ResourceStrings.aced(195406)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = Localization.ResourceStrings.aced(195474)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = Localization.ResourceStrings.aced(195560)
            attribute1.FixedValue = ds.Namespace
            complexType.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = Localization.ResourceStrings.aced(195582)
            attribute2.FixedValue = Localization.ResourceStrings.aced(560024)
            complexType.Attributes.Add(attribute2)
            complexType.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
                                Return complexType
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
            Return complexType
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class OnAccountDataTable
        Inherits Global.System.Data.TypedTableBase(Of OnAccountRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _column02 As Global.System.Data.DataColumn
        
        Private _column03 As Global.System.Data.DataColumn
        
        Private _column04 As Global.System.Data.DataColumn
        
        Private _column05 As Global.System.Data.DataColumn
        
        Private _column06 As Global.System.Data.DataColumn
        
        Private _codeColumn As Global.System.Data.DataColumn
        
        Private _amountColumn As Global.System.Data.DataColumn
        
        Private _column09 As Global.System.Data.DataColumn
        
        Private _totalColumn As Global.System.Data.DataColumn
        
        Private _balanceColumn As Global.System.Data.DataColumn
        
        Private _column12 As Global.System.Data.DataColumn
        
        Private _categoryColumn As Global.System.Data.DataColumn
        
        Private _column14 As Global.System.Data.DataColumn
        
        Private _flagColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = Localization.ResourceStrings.aced(339456)
            Me.BeginInit
            Me.InitializeColumns
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me._idColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SerialColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me._codeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me._amountColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me._totalColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me._balanceColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column12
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
        Public ReadOnly Property RatioColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me._flagColumn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As OnAccountRow
            Get
                Return CType(Me.Rows(index),OnAccountRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shadows Event RowChanged As OnAccountRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shadows Event RowChanging As OnAccountRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shadows Event RowDeleted As OnAccountRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shadows Event RowDeleting As OnAccountRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddRow(ByVal row As OnAccountRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddRow(ByVal name As Integer, ByVal serial As Integer, ByVal version As Date, ByVal title As Integer, ByVal size As Decimal, ByVal code As String, ByVal description As Decimal, ByVal sequence As String, ByVal total As Decimal, ByVal balance As String, ByVal status As String, ByVal category As String, ByVal ratio As String, ByVal note As Boolean) As OnAccountRow
            Dim newRow As OnAccountRow = CType(Me.NewRow,OnAccountRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, name, serial, version, title, size, code, description, sequence, total, balance, status, category, ratio, note}
            newRow.ItemArray = columnValuesArray
            Me.Rows.Add(newRow)
            Return newRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindById(ByVal id As Integer) As OnAccountRow
            Return CType(Me.Rows.Find(New Object() {id}),OnAccountRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OnAccountDataTable = CType(MyBase.Clone,OnAccountDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OnAccountDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns(Localization.ResourceStrings.aced(35614))
            Me._column02 = MyBase.Columns(Localization.ResourceStrings.aced(3024))
            Me._column03 = MyBase.Columns(Localization.ResourceStrings.aced(42002))
            Me._column04 = MyBase.Columns(Localization.ResourceStrings.aced(2288))
            Me._column05 = MyBase.Columns(Localization.ResourceStrings.aced(449392))
            Me._column06 = MyBase.Columns(Localization.ResourceStrings.aced(256))
            Me._codeColumn = MyBase.Columns(Localization.ResourceStrings.aced(2392))
            Me._amountColumn = MyBase.Columns(Localization.ResourceStrings.aced(2682))
            Me._column09 = MyBase.Columns(Localization.ResourceStrings.aced(25464))
            Me._totalColumn = MyBase.Columns(Localization.ResourceStrings.aced(560060))
            Me._balanceColumn = MyBase.Columns(Localization.ResourceStrings.aced(174220))
            Me._column12 = MyBase.Columns(Localization.ResourceStrings.aced(174234))
            Me._categoryColumn = MyBase.Columns(Localization.ResourceStrings.aced(560084))
            Me._column14 = MyBase.Columns(Localization.ResourceStrings.aced(560098))
            Me._flagColumn = MyBase.Columns(Localization.ResourceStrings.aced(560128))
        End Sub
        
    End Class
    
End Class
End Namespace
