Option Strict Off
Option Explicit On

Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TransactionLineTable
        Inherits Global.System.Data.TypedTableBase(Of TransactionLineRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _column1 As Global.System.Data.DataColumn
        
        Private _column2 As Global.System.Data.DataColumn
        
        Private _column3 As Global.System.Data.DataColumn
        
        Private _column4 As Global.System.Data.DataColumn
        
        Private _column5 As Global.System.Data.DataColumn
        
        Private _column6 As Global.System.Data.DataColumn
        
        Private _column7 As Global.System.Data.DataColumn
        
        Private _column8 As Global.System.Data.DataColumn
        
        Private _column9 As Global.System.Data.DataColumn
        
        Private _column10 As Global.System.Data.DataColumn
        
        Private _column11 As Global.System.Data.DataColumn
        
        Private _column12 As Global.System.Data.DataColumn
        
        Private _column13 As Global.System.Data.DataColumn
        
        Private _column14 As Global.System.Data.DataColumn
        
        Private _column15 As Global.System.Data.DataColumn
        
        Private _column16 As Global.System.Data.DataColumn
        
        Private _column17 As Global.System.Data.DataColumn
        
        Private _column18 As Global.System.Data.DataColumn
        
        Private _column19 As Global.System.Data.DataColumn
        
        Private _column20 As Global.System.Data.DataColumn
        
        Private _column21 As Global.System.Data.DataColumn
        
        Private _column22 As Global.System.Data.DataColumn
        
        Private _column23 As Global.System.Data.DataColumn
        
        Private _column24 As Global.System.Data.DataColumn
        
        Private _column25 As Global.System.Data.DataColumn
        
        Private _column26 As Global.System.Data.DataColumn
        
        Private _column27 As Global.System.Data.DataColumn
        
        Private _column28 As Global.System.Data.DataColumn
        
        Private _column29 As Global.System.Data.DataColumn
        
        Private _column30 As Global.System.Data.DataColumn
        
        Private _column31 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TransactionLineRowChanging As TransactionLineRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TransactionLineRowChanged As TransactionLineRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TransactionLineRowDeleting As TransactionLineRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TransactionLineRowDeleted As TransactionLineRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddTransactionLineRow(ByVal row As TransactionLineRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddTransactionLineRow(ByVal column1 As Integer, ByVal column2 As Integer, ByVal column3 As String, ByVal column4 As String, ByVal column5 As Integer, ByVal column6 As String, ByVal column7 As String, ByVal column8 As Integer, ByVal column9 As Decimal, ByVal column10 As Decimal, ByVal column11 As Decimal, ByVal column12 As Decimal, ByVal column13 As Integer, ByVal column14 As Double, ByVal column15 As Decimal, ByVal column16 As Decimal, ByVal column17 As Double, ByVal column18 As String, ByVal column19 As Integer, ByVal column20 As Date, ByVal column21 As Boolean, ByVal column22 As Decimal, ByVal column23 As Boolean, ByVal column24 As Integer, ByVal column25 As Integer, ByVal column26 As String, ByVal column27 As String, ByVal column28 As Decimal, ByVal column29 As Decimal, ByVal column30 As Decimal, ByVal column31 As String) As TransactionLineRow
            
            Dim row As TransactionLineRow = CType(Me.NewRow,TransactionLineRow)
            
            Dim fieldValues() As Object = New Object() {Nothing, column1, column2, column3, column4, column5, column6, column7, column8, column9, column10, column11, column12, column13, column14, column15, column16, column17, column18, column19, column20, column21, column22, column23, column24, column25, column26, column27, column28, column29, column30, column31}
            
            row.ItemArray = fieldValues
            
            Me.Rows.Add(row)
            
            Return row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindById(ByVal id As Integer) As TransactionLineRow
            
            Return CType(Me.Rows.Find(New Object() {id}),TransactionLineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            
            Dim cln As TransactionLineTable = CType(MyBase.Clone,TransactionLineTable)
            
            cln.InitVars
            
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            
            Return New TransactionLineTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            
            Me._idColumn = MyBase.Columns(Localization.ResourceStrings.GetString(54690))
            Me._column1 = MyBase.Columns(Localization.ResourceStrings.GetString(42002))
            Me._column2 = MyBase.Columns(Localization.ResourceStrings.GetString(444780))
            Me._column3 = MyBase.Columns(Localization.ResourceStrings.GetString(45006))
            Me._column4 = MyBase.Columns(Localization.ResourceStrings.GetString(35762))
            Me._column5 = MyBase.Columns(Localization.ResourceStrings.GetString(41458))
            Me._column6 = MyBase.Columns(Localization.ResourceStrings.GetString(469404))
            Me._column7 = MyBase.Columns(Localization.ResourceStrings.GetString(2392))
            Me._column8 = MyBase.Columns(Localization.ResourceStrings.GetString(37610))
            Me._column9 = MyBase.Columns(Localization.ResourceStrings.GetString(444794))
            Me._column10 = MyBase.Columns(Localization.ResourceStrings.GetString(469024))
            Me._column11 = MyBase.Columns(Localization.ResourceStrings.GetString(256))
            Me._column12 = MyBase.Columns(Localization.ResourceStrings.GetString(42072))
            Me._column13 = MyBase.Columns(Localization.ResourceStrings.GetString(469750))
            Me._column14 = MyBase.Columns(Localization.ResourceStrings.GetString(41106))
            Me._column15 = MyBase.Columns(Localization.ResourceStrings.GetString(41128))
            Me._column16 = MyBase.Columns(Localization.ResourceStrings.GetString(41478))
            Me._column17 = MyBase.Columns(Localization.ResourceStrings.GetString(41154))
            Me._column18 = MyBase.Columns(Localization.ResourceStrings.GetString(25562))
            Me._column19 = MyBase.Columns(Localization.ResourceStrings.GetString(3024))
            Me._column20 = MyBase.Columns(Localization.ResourceStrings.GetString(2288))
            Me._column21 = MyBase.Columns(Localization.ResourceStrings.GetString(18792))
            Me._column22 = MyBase.Columns(Localization.ResourceStrings.GetString(421978))
            Me._column23 = MyBase.Columns(Localization.ResourceStrings.GetString(470128))
            Me._column24 = MyBase.Columns(Localization.ResourceStrings.GetString(2992))
            Me._column25 = MyBase.Columns(Localization.ResourceStrings.GetString(3008))
            Me._column26 = MyBase.Columns(Localization.ResourceStrings.GetString(555726))
            Me._column27 = MyBase.Columns(Localization.ResourceStrings.GetString(25464))
            Me._column28 = MyBase.Columns(Localization.ResourceStrings.GetString(555744))
            Me._column29 = MyBase.Columns(Localization.ResourceStrings.GetString(38668))
            Me._column30 = MyBase.Columns(Localization.ResourceStrings.GetString(54712))
            Me._column31 = MyBase.Columns(Localization.ResourceStrings.GetString(391640))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            
            Me._idColumn = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(54690), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._column1 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(42002), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column1)
            Me._column2 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(444780), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column2)
            Me._column3 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(45006), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column3)
            Me._column4 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(35762), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column4.ExtendedProperties.Add(Localization.ResourceStrings.GetString(555776), Localization.ResourceStrings.GetString(35762))
            Me._column4.ExtendedProperties.Add(Localization.ResourceStrings.GetString(555838), Localization.ResourceStrings.GetString(555904))
            Me._column4.ExtendedProperties.Add(Localization.ResourceStrings.GetString(555928), Localization.ResourceStrings.GetString(555992))
            Me._column4.ExtendedProperties.Add(Localization.ResourceStrings.GetString(556016), Localization.ResourceStrings.GetString(35762))
            MyBase.Columns.Add(Me._column4)
            Me._column5 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(41458), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column5)
            Me._column6 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(469404), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column6)
            Me._column7 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(2392), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column7)
            Me._column8 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(37610), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column8)
            Me._column9 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(444794), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column9)
            Me._column10 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(469024), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column10)
            Me._column11 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(256), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column11)
            Me._column12 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(42072), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column12)
            Me._column13 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(469750), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column13)
            Me._column14 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(41106), GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column14)
            Me._column15 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(41128), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column15)
            Me._column16 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(41478), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column16)
            Me._column17 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(41154), GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column17)
            Me._column18 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(25562), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column18)
            Me._column19 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(3024), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column19)
            Me._column20 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(2288), GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column20)
            Me._column21 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(18792), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column21)
            Me._column22 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(421978), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column22)
            Me._column23 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(470128), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column23)
            Me._column24 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(2992), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column24)
            Me._column25 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(3008), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column25)
            Me._column26 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(555726), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column26)
            Me._column27 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(25464), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column27)
            Me._column28 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(555744), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column28)
            Me._column29 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(38668), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column29)
            Me._column30 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(54712), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column30)
            Me._column31 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(391640), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column31)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Localization.ResourceStrings.GetString(507112), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AutoIncrement = true
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
            Me._column4.MaxLength = 50
            Me._column7.MaxLength = 128
            Me._column8.DefaultValue = CType(1,Integer)
            Me._column9.DefaultValue = CType(0,Decimal)
            Me._column10.DefaultValue = CType(0,Decimal)
            Me._column11.DefaultValue = CType(0,Decimal)
            Me._column12.DefaultValue = CType(0,Decimal)
            Me._column17.ReadOnly = true
            Me._column17.DefaultValue = CType(0,Double)
            Me._column18.DefaultValue = CType("",String)
            Me._column21.DefaultValue = CType(true,Boolean)
            Me._column22.DefaultValue = CType(0,Decimal)
            Me._column23.DefaultValue = CType(false,Boolean)
            Me._column24.DefaultValue = CType(0,Integer)
            Me._column25.DefaultValue = CType(0,Integer)
            Me._column28.DefaultValue = CType(0,Decimal)
            Me._column29.DefaultValue = CType(0,Decimal)
            Me._column31.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewTransactionLineRow() As TransactionLineRow
            
            Return CType(Me.NewRow,TransactionLineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            
            Return New TransactionLineRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            
            Return GetType(TransactionLineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            
            MyBase.OnRowChanged(e)
            RaiseEvent TransactionLineRowChanged(Me, New TransactionLineRowChangeEvent(CType(e.Row,TransactionLineRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            
            MyBase.OnRowChanging(e)
            RaiseEvent TransactionLineRowChanging(Me, New TransactionLineRowChangeEvent(CType(e.Row,TransactionLineRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            
            MyBase.OnRowDeleted(e)
            RaiseEvent TransactionLineRowDeleted(Me, New TransactionLineRowChangeEvent(CType(e.Row,TransactionLineRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            
            MyBase.OnRowDeleting(e)
            RaiseEvent TransactionLineRowDeleting(Me, New TransactionLineRowChangeEvent(CType(e.Row,TransactionLineRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveTransactionLineRow(ByVal row As TransactionLineRow)
            
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet()
            
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            
            any1.Namespace = Localization.ResourceStrings.GetString(195406)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            
            any2.Namespace = Localization.ResourceStrings.GetString(195474)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            
            attribute1.Name = Localization.ResourceStrings.GetString(195560)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            
            attribute2.Name = Localization.ResourceStrings.GetString(195582)
            attribute2.FixedValue = Localization.ResourceStrings.GetString(556068)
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
    Partial Public Class DelTxnDataTable
        Inherits Global.System.Data.TypedTableBase(Of DelTxnRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _issuerColumn As Global.System.Data.DataColumn
        
        Private _commonNameColumn As Global.System.Data.DataColumn
        
        Private _thumbprintColumn As Global.System.Data.DataColumn
        
        Private _amountColumn As Global.System.Data.DataColumn
        
        Private _noteColumn As Global.System.Data.DataColumn
        
        Private _activeColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            
            MyBase.New
            Me.TableName = Localization.ResourceStrings.GetString(467784)
            Me.BeginInit
            Me.InitClass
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
        Public ReadOnly Property IssuerColumn() As Global.System.Data.DataColumn
            Get
                Return Me._issuerColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CommonNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._commonNameColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ThumbprintColumn() As Global.System.Data.DataColumn
            Get
                Return Me._thumbprintColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me._amountColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me._noteColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me._activeColumn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DelTxnRow
            Get
                Return CType(Me.Rows(index),DelTxnRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event CertificateRowChanging As CertificateRowChangeEventHandler2
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event CertificateRowChanged As CertificateRowChangeEventHandler2
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event CertificateRowDeleting As CertificateRowChangeEventHandler2
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event CertificateRowDeleted As CertificateRowChangeEventHandler2
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub AddCertificateRow(ByVal row As DelTxnRow)
            
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
End Namespace
