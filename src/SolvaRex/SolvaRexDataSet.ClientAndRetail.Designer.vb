Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ClientDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientRow)
        
        Private _columnId As Global.System.Data.DataColumn
        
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
        
        Private _column31 As Global.System.Data.DataColumn
        
        Private _column32 As Global.System.Data.DataColumn
        
        Private _column33 As Global.System.Data.DataColumn
        
        Private _column34 As Global.System.Data.DataColumn
        
        Private _column35 As Global.System.Data.DataColumn
        
        Private _column36 As Global.System.Data.DataColumn
        
        Private _column37 As Global.System.Data.DataColumn
        
        Private _column38 As Global.System.Data.DataColumn
        
        Private _column39 As Global.System.Data.DataColumn
        
        Private _column40 As Global.System.Data.DataColumn
        
        Private _column41 As Global.System.Data.DataColumn
        
        Private _column42 As Global.System.Data.DataColumn
        
        Private _column43 As Global.System.Data.DataColumn
        
        Private _changingHandler As ClientRowChangeEventHandler
        
        Private _changedHandler As ClientRowChangeEventHandler
        
        Private _deletingHandler As ClientRowChangeEventHandler
        
        Private _deletedHandler As ClientRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            If Localization.ResourceStrings.GetFlag(4636) Then
                Return
            End If
            Me._columnId = MyBase.Columns(Localization.ResourceStrings.GetString(3024))
            Me._column02 = MyBase.Columns(Localization.ResourceStrings.GetString(878))
            Me._column03 = MyBase.Columns(Localization.ResourceStrings.GetString(918))
            Me._column04 = MyBase.Columns(Localization.ResourceStrings.GetString(12192))
            Me._column05 = MyBase.Columns(Localization.ResourceStrings.GetString(39750))
            Me._column06 = MyBase.Columns(Localization.ResourceStrings.GetString(39762))
            Me._column07 = MyBase.Columns(Localization.ResourceStrings.GetString(12242))
            Me._column08 = MyBase.Columns(Localization.ResourceStrings.GetString(39776))
            Me._column09 = MyBase.Columns(Localization.ResourceStrings.GetString(39790))
            Me._column10 = MyBase.Columns(Localization.ResourceStrings.GetString(39806))
            Me._column11 = MyBase.Columns(Localization.ResourceStrings.GetString(39820))
            Me._column12 = MyBase.Columns(Localization.ResourceStrings.GetString(39836))
            Me._column13 = MyBase.Columns(Localization.ResourceStrings.GetString(39850))
            Me._column14 = MyBase.Columns(Localization.ResourceStrings.GetString(37958))
            Me._column15 = MyBase.Columns(Localization.ResourceStrings.GetString(39866))
            Me._column16 = MyBase.Columns(Localization.ResourceStrings.GetString(39884))
            Me._column17 = MyBase.Columns(Localization.ResourceStrings.GetString(37344))
            Me._column18 = MyBase.Columns(Localization.ResourceStrings.GetString(25648))
            Me._column19 = MyBase.Columns(Localization.ResourceStrings.GetString(17922))
            Me._column20 = MyBase.Columns(Localization.ResourceStrings.GetString(31592))
            Me._column21 = MyBase.Columns(Localization.ResourceStrings.GetString(810))
            Me._column22 = MyBase.Columns(Localization.ResourceStrings.GetString(39900))
            Me._column23 = MyBase.Columns(Localization.ResourceStrings.GetString(20144))
            Me._column24 = MyBase.Columns(Localization.ResourceStrings.GetString(146114))
            Me._column25 = MyBase.Columns(Localization.ResourceStrings.GetString(25562))
            Me._column26 = MyBase.Columns(Localization.ResourceStrings.GetString(400430))
            Me._column27 = MyBase.Columns(Localization.ResourceStrings.GetString(400536))
            Me._column28 = MyBase.Columns(Localization.ResourceStrings.GetString(146070))
            Me._column29 = MyBase.Columns(Localization.ResourceStrings.GetString(164390))
            Me._column30 = MyBase.Columns(Localization.ResourceStrings.GetString(164410))
            Me._column31 = MyBase.Columns(Localization.ResourceStrings.GetString(182656))
            Me._column32 = MyBase.Columns(Localization.ResourceStrings.GetString(25226))
            Me._column33 = MyBase.Columns(Localization.ResourceStrings.GetString(164438))
            Me._column34 = MyBase.Columns(Localization.ResourceStrings.GetString(146042))
            Me._column35 = MyBase.Columns(Localization.ResourceStrings.GetString(164462))
            Me._column36 = MyBase.Columns(Localization.ResourceStrings.GetString(164544))
            Me._column37 = MyBase.Columns(Localization.ResourceStrings.GetString(130024))
            Me._column38 = MyBase.Columns(Localization.ResourceStrings.GetString(164480))
            Me._column39 = MyBase.Columns(Localization.ResourceStrings.GetString(164514))
            Me._column40 = MyBase.Columns(Localization.ResourceStrings.GetString(164560))
            Me._column41 = MyBase.Columns(Localization.ResourceStrings.GetString(164582))
            Me._column42 = MyBase.Columns(Localization.ResourceStrings.GetString(185732))
            Me._column43 = MyBase.Columns(Localization.ResourceStrings.GetString(185810))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitColumns()
            If Localization.ResourceStrings.GetFlag(4640) Then
                Me._columnId = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(3024), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._columnId)
                Me._column02 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(878), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column02)
                Me._column03 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(918), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column03)
                Me._column04 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(12192), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column04)
                Me._column05 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39750), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column05)
                Me._column06 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39762), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column06)
                Me._column07 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(12242), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column07)
                Me._column08 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39776), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column08)
                Me._column09 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39790), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column09)
                Me._column10 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39806), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column10)
                Me._column11 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39820), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column11)
                Me._column12 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39836), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column12)
                Me._column13 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39850), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column13)
                Me._column14 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(37958), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column14)
                Me._column15 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39866), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column15)
                Me._column16 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39884), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column16)
                Me._column17 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(37344), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column17)
                Me._column18 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(25648), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column18)
                Me._column19 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(17922), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column19)
                Me._column20 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(31592), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column20)
                Me._column21 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(810), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column21)
                Me._column22 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(39900), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column22)
                Me._column23 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(20144), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column23)
                Me._column24 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(146114), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column24)
                Me._column25 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(25562), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column25)
                Me._column26 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(400430), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column26)
                Me._column27 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(400536), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column27)
                Me._column28 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(146070), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column28)
                Me._column29 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(164390), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column29)
                Me._column30 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(164410), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column30)
                Me._column31 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(182656), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column31)
                Me._column32 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(25226), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column32)
                Me._column33 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(164438), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column33)
                Me._column34 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(146042), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column34)
                Me._column35 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(164462), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column35)
                Me._column36 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(164544), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column36)
                Me._column37 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(130024), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column37)
                Me._column38 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(164480), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column38)
                Me._column39 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(164514), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column39)
                Me._column40 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(164560), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column40)
                Me._column41 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(164582), GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column41)
                Me._column42 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(185732), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column42)
                Me._column43 = New Global.System.Data.DataColumn(Localization.ResourceStrings.GetString(185810), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._column43)
                Me._columnId.AutoIncrement = true
                Me._columnId.AllowDBNull = false
                Me._column02.MaxLength = 50
                Me._column03.MaxLength = 50
                Me._column04.MaxLength = 50
                Me._column05.MaxLength = 50
                Me._column06.MaxLength = 50
                Me._column07.MaxLength = 50
                Me._column08.MaxLength = 50
                Me._column09.MaxLength = 50
                Me._column10.MaxLength = 50
                Me._column11.MaxLength = 50
                Me._column12.MaxLength = 50
                Me._column13.MaxLength = 50
                Me._column14.DefaultValue = CType(Localization.ResourceStrings.GetString(19016),String)
                Me._column18.MaxLength = 128
                Me._column20.MaxLength = 536870910
                Me._column21.DefaultValue = CType(0,Integer)
                Me._column29.DefaultValue = CType(0,Integer)
                Me._column35.DefaultValue = CType(0,Integer)
                Me._column36.DefaultValue = CType(false,Boolean)
                Me._column39.DefaultValue = CType(0,Integer)
                Me._column40.DefaultValue = CType(false,Boolean)
                Me._column42.DefaultValue = CType(false,Boolean)
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewCertificateRow() As ClientRow
            Return CType(Me.NewRow,ClientRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._changedHandler) Is Nothing) Then
                Me._changedHandler.Invoke(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._changingHandler) Is Nothing) Then
                Me._changingHandler.Invoke(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._deletedHandler) Is Nothing) Then
                Me._deletedHandler.Invoke(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._deletingHandler) Is Nothing) Then
                Me._deletingHandler.Invoke(Me, New ClientRowChangeEvent(CType(e.Row,ClientRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveCertificateRow(ByVal row As ClientRow)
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
            attribute2.FixedValue = Localization.ResourceStrings.GetString(555316)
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
    Partial Public Class RetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of RetailRow)
        
        Private _keyColumn As Global.System.Data.DataColumn
        
        Private _nameColumn As Global.System.Data.DataColumn
        
        Private _descriptionColumn As Global.System.Data.DataColumn
        
        Private _amountColumn As Global.System.Data.DataColumn
        
        Private _countColumn As Global.System.Data.DataColumn
        
        Private _rankColumn As Global.System.Data.DataColumn
        
        Private _balanceColumn As Global.System.Data.DataColumn
        
        Private _summaryColumn08 As Global.System.Data.DataColumn
        
        Private _ratioColumn As Global.System.Data.DataColumn
        
        Private _levelColumn As Global.System.Data.DataColumn
        
        Private _codeColumn As Global.System.Data.DataColumn
        
        Private _flagColumn As Global.System.Data.DataColumn
        
        Private _noteColumn As Global.System.Data.DataColumn
        
        Private _stampColumn As Global.System.Data.DataColumn
        
        Private _activeColumn As Global.System.Data.DataColumn
        
        Private _indexColumn As Global.System.Data.DataColumn
        
        Private _revokedColumn As Global.System.Data.DataColumn
        
        Private _expiredColumn As Global.System.Data.DataColumn
        
        Private _hashColumn As Global.System.Data.DataColumn
        
        Private _feeColumn As Global.System.Data.DataColumn
        
        Private _summaryColumn21 As Global.System.Data.DataColumn
        
        Private _sequenceColumn As Global.System.Data.DataColumn
        
        Private _summaryColumn23 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = Localization.ResourceStrings.GetString(150504)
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
        Public ReadOnly Property SummaryColumn01() As Global.System.Data.DataColumn
            Get
                Return Me._keyColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn02() As Global.System.Data.DataColumn
            Get
                Return Me._nameColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn03() As Global.System.Data.DataColumn
            Get
                Return Me._descriptionColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn04() As Global.System.Data.DataColumn
            Get
                Return Me._amountColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn05() As Global.System.Data.DataColumn
            Get
                Return Me._countColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn06() As Global.System.Data.DataColumn
            Get
                Return Me._rankColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn07() As Global.System.Data.DataColumn
            Get
                Return Me._balanceColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn08() As Global.System.Data.DataColumn
            Get
                Return Me._summaryColumn08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn09() As Global.System.Data.DataColumn
            Get
                Return Me._ratioColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn10() As Global.System.Data.DataColumn
            Get
                Return Me._levelColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn11() As Global.System.Data.DataColumn
            Get
                Return Me._codeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn12() As Global.System.Data.DataColumn
            Get
                Return Me._flagColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn13() As Global.System.Data.DataColumn
            Get
                Return Me._noteColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn14() As Global.System.Data.DataColumn
            Get
                Return Me._stampColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn15() As Global.System.Data.DataColumn
            Get
                Return Me._activeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn16() As Global.System.Data.DataColumn
            Get
                Return Me._indexColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn17() As Global.System.Data.DataColumn
            Get
                Return Me._revokedColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn18() As Global.System.Data.DataColumn
            Get
                Return Me._expiredColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn19() As Global.System.Data.DataColumn
            Get
                Return Me._hashColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn20() As Global.System.Data.DataColumn
            Get
                Return Me._feeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn21() As Global.System.Data.DataColumn
            Get
                Return Me._summaryColumn21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn22() As Global.System.Data.DataColumn
            Get
                Return Me._sequenceColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property SummaryColumn23() As Global.System.Data.DataColumn
            Get
                Return Me._summaryColumn23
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RetailRow
            Get
                Return CType(Me.Rows(index),RetailRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event SummaryRowChanged As RetailRowChangeEventHandler
    End Class
    
End Class
End Namespace
