Option Strict Off
Option Explicit On

Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CashDrawerMgtDataTable
        Inherits Global.System.Data.TypedTableBase(Of CashDrawerMgtRow)
        
        Private _certificateColumn1 As Global.System.Data.DataColumn
        
        Private _certificateColumn2 As Global.System.Data.DataColumn
        
        Private _certificateFlagColumn As Global.System.Data.DataColumn
        
        Private _certificateColumn4 As Global.System.Data.DataColumn
        
        Private _certificateColumn5 As Global.System.Data.DataColumn
        
        Private _certificateColumn6 As Global.System.Data.DataColumn
        
        Private _certificateColumn7 As Global.System.Data.DataColumn
        
        Private _certificateColumn8 As Global.System.Data.DataColumn
        
        Private _certificateColumn9 As Global.System.Data.DataColumn
        
        Private _certificateColumn10 As Global.System.Data.DataColumn
        
        Private _certificateColumn11 As Global.System.Data.DataColumn
        
        Private _certificateColumn12 As Global.System.Data.DataColumn
        
        Private _certificateColumn13 As Global.System.Data.DataColumn
        
        Private _certificateColumn14 As Global.System.Data.DataColumn
        
        Private _certificateColumn15 As Global.System.Data.DataColumn
        
        Private _certificateColumn16 As Global.System.Data.DataColumn
        
        Private _certificateColumn17 As Global.System.Data.DataColumn
        
        Private _certificateColumn18 As Global.System.Data.DataColumn
        
        Private _certificateColumn19 As Global.System.Data.DataColumn
        
        Private _certificateColumn20 As Global.System.Data.DataColumn
        
        Private _certificateColumn21 As Global.System.Data.DataColumn
        
        Private _certificateColumn22 As Global.System.Data.DataColumn
        
        Private _certificateColumn23 As Global.System.Data.DataColumn
        
        Private _certificateColumn24 As Global.System.Data.DataColumn
        
        Private _certificateColumn25 As Global.System.Data.DataColumn
        
        Private _certificateColumn26 As Global.System.Data.DataColumn
        
        Private _certificateColumn27 As Global.System.Data.DataColumn
        
        Private _certificateColumn28 As Global.System.Data.DataColumn
        
        Private _certificateColumn29 As Global.System.Data.DataColumn
        
        Private _certificateColumn30 As Global.System.Data.DataColumn
        
        Private _certificateColumn31 As Global.System.Data.DataColumn
        
        Private _certificateColumn32 As Global.System.Data.DataColumn
        
        Private _certificateColumn33 As Global.System.Data.DataColumn
        
        Private _certificateRowChangingHandler As CertificateRowChangeEventHandler7
        
        Private _certificateRowChangedHandler As CertificateRowChangeEventHandler7
        
        Private _certificateRowDeletingHandler As CertificateRowChangeEventHandler7
        
        Private _certificateRowDeletedHandler As CertificateRowChangeEventHandler7
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CashDrawerMgtDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            If Localization.ResourceStrings.acec(5076) Then
                Return
            End If
            Me._certificateColumn1 = MyBase.Columns(Localization.ResourceStrings.aced(31582))
            Me._certificateColumn2 = MyBase.Columns(Localization.ResourceStrings.aced(47880))
            Me._certificateFlagColumn = MyBase.Columns(Localization.ResourceStrings.aced(47900))
            Me._certificateColumn4 = MyBase.Columns(Localization.ResourceStrings.aced(47916))
            Me._certificateColumn5 = MyBase.Columns(Localization.ResourceStrings.aced(47940))
            Me._certificateColumn6 = MyBase.Columns(Localization.ResourceStrings.aced(47966))
            Me._certificateColumn7 = MyBase.Columns(Localization.ResourceStrings.aced(48104))
            Me._certificateColumn8 = MyBase.Columns(Localization.ResourceStrings.aced(47982))
            Me._certificateColumn9 = MyBase.Columns(Localization.ResourceStrings.aced(48000))
            Me._certificateColumn10 = MyBase.Columns(Localization.ResourceStrings.aced(48012))
            Me._certificateColumn11 = MyBase.Columns(Localization.ResourceStrings.aced(48028))
            Me._certificateColumn12 = MyBase.Columns(Localization.ResourceStrings.aced(48122))
            Me._certificateColumn13 = MyBase.Columns(Localization.ResourceStrings.aced(48044))
            Me._certificateColumn14 = MyBase.Columns(Localization.ResourceStrings.aced(48056))
            Me._certificateColumn15 = MyBase.Columns(Localization.ResourceStrings.aced(48082))
            Me._certificateColumn16 = MyBase.Columns(Localization.ResourceStrings.aced(153662))
            Me._certificateColumn17 = MyBase.Columns(Localization.ResourceStrings.aced(153760))
            Me._certificateColumn18 = MyBase.Columns(Localization.ResourceStrings.aced(153738))
            Me._certificateColumn19 = MyBase.Columns(Localization.ResourceStrings.aced(153716))
            Me._certificateColumn20 = MyBase.Columns(Localization.ResourceStrings.aced(153688))
            Me._certificateColumn21 = MyBase.Columns(Localization.ResourceStrings.aced(339438))
            Me._certificateColumn22 = MyBase.Columns(Localization.ResourceStrings.aced(153804))
            Me._certificateColumn23 = MyBase.Columns(Localization.ResourceStrings.aced(153784))
            Me._certificateColumn24 = MyBase.Columns(Localization.ResourceStrings.aced(153820))
            Me._certificateColumn25 = MyBase.Columns(Localization.ResourceStrings.aced(153840))
            Me._certificateColumn26 = MyBase.Columns(Localization.ResourceStrings.aced(153868))
            Me._certificateColumn27 = MyBase.Columns(Localization.ResourceStrings.aced(12114))
            Me._certificateColumn28 = MyBase.Columns(Localization.ResourceStrings.aced(12056))
            Me._certificateColumn29 = MyBase.Columns(Localization.ResourceStrings.aced(153894))
            Me._certificateColumn30 = MyBase.Columns(Localization.ResourceStrings.aced(153916))
            Me._certificateColumn31 = MyBase.Columns(Localization.ResourceStrings.aced(339456))
            Me._certificateColumn32 = MyBase.Columns(Localization.ResourceStrings.aced(557704))
            Me._certificateColumn33 = MyBase.Columns(Localization.ResourceStrings.aced(17436))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            If Localization.ResourceStrings.acec(5080) Then
                Me._certificateColumn1 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(31582), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn1)
                Me._certificateColumn2 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(47880), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn2)
                Me._certificateFlagColumn = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(47900), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateFlagColumn)
                Me._certificateColumn4 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(47916), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn4)
                Me._certificateColumn5 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(47940), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn5)
                Me._certificateColumn6 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(47966), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn6)
                Me._certificateColumn7 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(48104), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn7)
                Me._certificateColumn8 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(47982), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn8)
                Me._certificateColumn9 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(48000), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn9)
                Me._certificateColumn10 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(48012), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn10)
                Me._certificateColumn11 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(48028), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn11)
                Me._certificateColumn12 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(48122), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn12)
                Me._certificateColumn13 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(48044), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn13)
                Me._certificateColumn14 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(48056), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn14)
                Me._certificateColumn15 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(48082), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn15)
                Me._certificateColumn16 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153662), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn16)
                Me._certificateColumn17 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153760), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn17)
                Me._certificateColumn18 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153738), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn18)
                Me._certificateColumn19 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153716), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn19)
                Me._certificateColumn20 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153688), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn20)
                Me._certificateColumn21 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(339438), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn21)
                Me._certificateColumn22 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153804), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn22)
                Me._certificateColumn23 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153784), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn23)
                Me._certificateColumn24 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153820), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn24)
                Me._certificateColumn25 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153840), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn25)
                Me._certificateColumn26 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153868), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn26)
                Me._certificateColumn27 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12114), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn27)
                Me._certificateColumn28 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12056), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn28)
                Me._certificateColumn29 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153894), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn29)
                Me._certificateColumn30 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(153916), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn30)
                Me._certificateColumn31 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(339456), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn31)
                Me._certificateColumn32 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(557704), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn32)
                Me._certificateColumn33 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(17436), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me._certificateColumn33)
                Me._certificateFlagColumn.DefaultValue = CType(false,Boolean)
                Me._certificateColumn4.DefaultValue = CType(0,Decimal)
                Me._certificateColumn5.DefaultValue = CType(0,Decimal)
                Me._certificateColumn6.DefaultValue = CType(0,Decimal)
                Me._certificateColumn7.DefaultValue = CType(0,Decimal)
                Me._certificateColumn8.DefaultValue = CType(0,Decimal)
                Me._certificateColumn9.DefaultValue = CType(0,Decimal)
                Me._certificateColumn10.DefaultValue = CType(0,Decimal)
                Me._certificateColumn11.DefaultValue = CType(0,Decimal)
                Me._certificateColumn12.DefaultValue = CType(0,Decimal)
                Me._certificateColumn13.DefaultValue = CType(0,Decimal)
                Me._certificateColumn14.DefaultValue = CType(0,Decimal)
                Me._certificateColumn15.DefaultValue = CType(0,Decimal)
                Me._certificateColumn16.DefaultValue = CType(0,Decimal)
                Me._certificateColumn17.DefaultValue = CType(0,Decimal)
                Me._certificateColumn18.DefaultValue = CType(0,Decimal)
                Me._certificateColumn19.DefaultValue = CType(0,Decimal)
                Me._certificateColumn20.DefaultValue = CType(0,Decimal)
                Me._certificateColumn21.DefaultValue = CType(0,Decimal)
                Me._certificateColumn22.DefaultValue = CType(0,Decimal)
                Me._certificateColumn23.DefaultValue = CType(0,Decimal)
                Me._certificateColumn24.DefaultValue = CType(0,Decimal)
                Me._certificateColumn25.DefaultValue = CType(0,Decimal)
                Me._certificateColumn26.DefaultValue = CType(0,Decimal)
                Me._certificateColumn27.DefaultValue = CType(0,Decimal)
                Me._certificateColumn28.DefaultValue = CType(0,Decimal)
                Me._certificateColumn29.DefaultValue = CType(0,Decimal)
                Me._certificateColumn30.DefaultValue = CType(0,Decimal)
                Me._certificateColumn31.DefaultValue = CType(0,Decimal)
                Me._certificateColumn32.DefaultValue = CType(0,Decimal)
                Me._certificateColumn33.DefaultValue = CType(0,Decimal)
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewCertificateRow() As CashDrawerMgtRow
            Return CType(Me.NewRow,CashDrawerMgtRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CashDrawerMgtRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CashDrawerMgtRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._certificateRowChangedHandler) Is Nothing) Then
                Me._certificateRowChangedHandler.Invoke(Me, New CashDrawerMgtRowChangeEvent(CType(e.Row,CashDrawerMgtRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._certificateRowChangingHandler) Is Nothing) Then
                Me._certificateRowChangingHandler.Invoke(Me, New CashDrawerMgtRowChangeEvent(CType(e.Row,CashDrawerMgtRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._certificateRowDeletedHandler) Is Nothing) Then
                Me._certificateRowDeletedHandler.Invoke(Me, New CashDrawerMgtRowChangeEvent(CType(e.Row,CashDrawerMgtRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._certificateRowDeletingHandler) Is Nothing) Then
                Me._certificateRowDeletingHandler.Invoke(Me, New CashDrawerMgtRowChangeEvent(CType(e.Row,CashDrawerMgtRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveCertificateRow(ByVal row As CashDrawerMgtRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SolvaRexDataSet = New SolvaRexDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = Localization.ResourceStrings.aced(195406)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = Localization.ResourceStrings.aced(195474)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = Localization.ResourceStrings.aced(195560)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = Localization.ResourceStrings.aced(195582)
            attribute2.FixedValue = Localization.ResourceStrings.aced(557718)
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
    Partial Public Class EODDataTable
        Inherits Global.System.Data.TypedTableBase(Of EODRow)
        
        Private _checkinColumn1 As Global.System.Data.DataColumn
        
        Private _checkinColumn2 As Global.System.Data.DataColumn
        
        Private _checkinColumn3 As Global.System.Data.DataColumn
        
        Private _checkinColumn4 As Global.System.Data.DataColumn
        
        Private _checkinColumn5 As Global.System.Data.DataColumn
        
        Private _checkinColumn6 As Global.System.Data.DataColumn
        
        Private _balance As Global.System.Data.DataColumn
        
        Private _checkinColumn8 As Global.System.Data.DataColumn
        
        Private _checkinColumn9 As Global.System.Data.DataColumn
        
        Private _checkinColumn10 As Global.System.Data.DataColumn
        
        Private _adjustment As Global.System.Data.DataColumn
        
        Private _checkinColumn12 As Global.System.Data.DataColumn
        
        Private _checkinColumn13 As Global.System.Data.DataColumn
        
        Private _checkinColumn14 As Global.System.Data.DataColumn
        
        Private _checkinColumn15 As Global.System.Data.DataColumn
        
        Private _checkinColumn16 As Global.System.Data.DataColumn
        
        Private _checkinColumn17 As Global.System.Data.DataColumn
        
        Private _checkinColumn18 As Global.System.Data.DataColumn
        
        Private _checkinColumn19 As Global.System.Data.DataColumn
        
        Private _bonus As Global.System.Data.DataColumn
        
        Private _allowance As Global.System.Data.DataColumn
        
        Private _charge As Global.System.Data.DataColumn
        
        Private _checkinColumn23 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = Localization.ResourceStrings.aced(340248)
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
        Public ReadOnly Property CheckinDataColumn1() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn2() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn3() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn4() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinColumn() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn6() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn7() As Global.System.Data.DataColumn
            Get
                Return Me._balance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn8() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn9() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn10() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn11() As Global.System.Data.DataColumn
            Get
                Return Me._adjustment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn12() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn13() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn14() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn15() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn16() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn17() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn18() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn19() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn20() As Global.System.Data.DataColumn
            Get
                Return Me._bonus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn21() As Global.System.Data.DataColumn
            Get
                Return Me._allowance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn22() As Global.System.Data.DataColumn
            Get
                Return Me._charge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CheckinDataColumn23() As Global.System.Data.DataColumn
            Get
                Return Me._checkinColumn23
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As EODRow
            Get
                Return CType(Me.Rows(index),EODRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event CheckinRowUpdating As EODRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event CheckinRowUpdated As EODRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event CheckinRowRemoving As EODRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event CheckinRowRemoved As EODRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub AddCheckinRow(ByVal row As EODRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
End Namespace
