Option Strict Off
Option Explicit On

Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class inetapptDataTable
        Inherits Global.System.Data.TypedTableBase(Of inetapptRow)
        
        Private _column00 As Global.System.Data.DataColumn
        
        Private _column01 As Global.System.Data.DataColumn
        
        Private _column02 As Global.System.Data.DataColumn
        
        Private _column03 As Global.System.Data.DataColumn
        
        Private _column04 As Global.System.Data.DataColumn
        
        Private _column05 As Global.System.Data.DataColumn
        
        Private _column06 As Global.System.Data.DataColumn
        
        Private _column07 As Global.System.Data.DataColumn
        
        Private _column08 As Global.System.Data.DataColumn
        
        Private _column09 As Global.System.Data.DataColumn
        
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
        
        Private _carrierColumn As Global.System.Data.DataColumn
        
        Private _binaryColumn As Global.System.Data.DataColumn
        
        Private _column33 As Global.System.Data.DataColumn
        
        Private _column34 As Global.System.Data.DataColumn
        
        Private _column35 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitializeColumns()
            If Localization.ResourceStrings.acec(5484) Then
                Me._column00 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559638)), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column00)
                Me._column01 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(35614)), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column01)
                Me._column02 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(417460)), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column02)
                Me._column03 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559656)), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column03)
                Me._column04 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(31102)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column04)
                Me._column05 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(417502)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column05)
                Me._column06 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(417478)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column06)
                Me._column07 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559672)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column07)
                Me._column08 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(39750)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column08)
                Me._column09 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559690)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column09)
                Me._column10 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(174292)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column10)
                Me._column11 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559704)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column11)
                Me._column12 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(31266)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column12)
                Me._column13 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(31384)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column13)
                Me._column14 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(417536)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column14)
                Me._column15 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(417560)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column15)
                Me._column16 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(417582)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column16)
                Me._column17 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559722)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column17)
                Me._column18 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(28972)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column18)
                Me._column19 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(29670)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column19)
                Me._column20 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(31180)), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column20)
                Me._column21 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(29612)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column21)
                Me._column22 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(18690)), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column22)
                Me._column23 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(31124)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column23)
                Me._column24 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(29184)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column24)
                Me._column25 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559746)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column25)
                Me._column26 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559770)), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column26)
                Me._column27 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(3024)), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column27)
                Me._column28 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(29118)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column28)
                Me._column29 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559786)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column29)
                Me._column30 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(417526)), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column30)
                Me._carrierColumn = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(164462)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                Me._carrierColumn.ExtendedProperties.Add((Localization.ResourceStrings.aced(555776)), (Localization.ResourceStrings.aced(559832)))
                Me._carrierColumn.ExtendedProperties.Add((Localization.ResourceStrings.aced(555838)), (Localization.ResourceStrings.aced(559852)))
                Me._carrierColumn.ExtendedProperties.Add((Localization.ResourceStrings.aced(555928)), (Localization.ResourceStrings.aced(559884)))
                Me._carrierColumn.ExtendedProperties.Add((Localization.ResourceStrings.aced(556016)), (Localization.ResourceStrings.aced(164462)))
                MyBase.Columns.Add(Me._carrierColumn)
                Me._binaryColumn = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(31012)), GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._binaryColumn)
                Me._column33 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(35740)), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column33)
                Me._column34 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(31502)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column34)
                Me._column35 = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(559810)), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column35)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint((Localization.ResourceStrings.aced(507112)), New Global.System.Data.DataColumn() {Me._column00}, True))
                Me._column00.AutoIncrement = True
                Me._column00.AutoIncrementSeed = -1
                Me._column00.AutoIncrementStep = -1
                Me._column00.AllowDBNull = False
                Me._column00.Unique = True
                Me._column01.AllowDBNull = False
                Me._column01.DefaultValue = CType(0,Integer)
                Me._column04.MaxLength = 30
                Me._column05.MaxLength = 30
                Me._column06.MaxLength = 30
                Me._column07.MaxLength = 30
                Me._column08.MaxLength = 30
                Me._column09.MaxLength = 15
                Me._column10.MaxLength = 15
                Me._column11.DefaultValue = CType(Localization.ResourceStrings.aced(557022),String)
                Me._column12.MaxLength = 3
                Me._column13.MaxLength = 8
                Me._column14.MaxLength = 3
                Me._column15.MaxLength = 8
                Me._column16.MaxLength = 40
                Me._column17.MaxLength = 40
                Me._column19.DefaultValue = CType(Localization.ResourceStrings.aced(557022),String)
                Me._column19.MaxLength = 20
                Me._column21.MaxLength = 10
                Me._column23.DefaultValue = CType(Localization.ResourceStrings.aced(557022),String)
                Me._column23.MaxLength = 30
                Me._column24.MaxLength = 128
                Me._column33.DefaultValue = CType(0,Integer)
                Me._column34.DefaultValue = CType(Localization.ResourceStrings.aced(557022),String)
                Me._column35.DefaultValue = CType(0,Integer)
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewCertificateRow() As inetapptRow
            Return CType(Me.NewRow,inetapptRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal e As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New inetapptRow(e)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(inetapptRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.UniqueAccountsRowChangedEvent) Is Nothing) Then
                RaiseEvent UniqueAccountsRowChanged(Me, New inetapptRowChangeEvent(CType(e.Row,inetapptRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.UniqueAccountsRowChangingEvent) Is Nothing) Then
                RaiseEvent UniqueAccountsRowChanging(Me, New inetapptRowChangeEvent(CType(e.Row,inetapptRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.UniqueAccountsRowDeletedEvent) Is Nothing) Then
                RaiseEvent UniqueAccountsRowDeleted(Me, New inetapptRowChangeEvent(CType(e.Row,inetapptRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.UniqueAccountsRowDeletingEvent) Is Nothing) Then
                RaiseEvent UniqueAccountsRowDeleting(Me, New inetapptRowChangeEvent(CType(e.Row,inetapptRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As inetapptRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = (Localization.ResourceStrings.aced(195406))
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = (Localization.ResourceStrings.aced(195474))
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = (Localization.ResourceStrings.aced(195560))
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = (Localization.ResourceStrings.aced(195582))
            attribute2.FixedValue = (Localization.ResourceStrings.aced(559916))
            type.Attributes.Add(attribute2)
            type.Particle = sequence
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
    Partial Public Class ClientTypeDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientTypeRow)
        
        Private _firstColumn As Global.System.Data.DataColumn
        
        Private _secondColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = (Localization.ResourceStrings.aced(37958))
            Me.BeginInit
            Me.InitializeColumns
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.BindColumns
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FirstColumn() As Global.System.Data.DataColumn
            Get
                Return Me._firstColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SecondColumn() As Global.System.Data.DataColumn
            Get
                Return Me._secondColumn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ClientTypeRow
            Get
                Return CType(Me.Rows(index),ClientTypeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shadows Event RowChanging As ClientTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shadows Event RowChanged As ClientTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shadows Event RowDeleting As ClientTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shadows Event RowDeleted As ClientTypeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddRow(ByVal row As ClientTypeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddKeyValueRow(ByVal firstValue As Integer, ByVal secondValue As String) As ClientTypeRow
            Dim row As ClientTypeRow = CType(Me.NewRow,ClientTypeRow)
            Dim columnValuesArray() As Object = New Object() {firstValue, secondValue}
            row.ItemArray = columnValuesArray
            Me.Rows.Add(row)
            Return row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ClientTypeDataTable = CType(MyBase.Clone,ClientTypeDataTable)
            cln.BindColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientTypeDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub BindColumns()
            Me._firstColumn = MyBase.Columns((Localization.ResourceStrings.aced(35614)))
            Me._secondColumn = MyBase.Columns((Localization.ResourceStrings.aced(17938)))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitializeColumns()
            Me._firstColumn = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(35614)), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._firstColumn)
            Me._secondColumn = New Global.System.Data.DataColumn((Localization.ResourceStrings.aced(17938)), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._secondColumn)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewKeyValueRow() As ClientTypeRow
            Return CType(Me.NewRow,ClientTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal e As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientTypeRow(e)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RowChangedEvent) Is Nothing) Then
                RaiseEvent RowChanged(Me, New ClientTypeRowChangeEvent(CType(e.Row,ClientTypeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RowChangingEvent) Is Nothing) Then
                RaiseEvent RowChanging(Me, New ClientTypeRowChangeEvent(CType(e.Row,ClientTypeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RowDeletedEvent) Is Nothing) Then
                RaiseEvent RowDeleted(Me, New ClientTypeRowChangeEvent(CType(e.Row,ClientTypeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RowDeletingEvent) Is Nothing) Then
                RaiseEvent RowDeleting(Me, New ClientTypeRowChangeEvent(CType(e.Row,ClientTypeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As ClientTypeRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
End Namespace
