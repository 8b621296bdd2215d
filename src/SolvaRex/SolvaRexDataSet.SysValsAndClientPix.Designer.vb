Option Strict Off
Option Explicit On

Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SysValsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SysValsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitColumns()
            Me._certColumn01 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(35614), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn01)
            Me._certColumn02 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(199262), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn02)
            Me._certColumn03 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(318346), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn03)
            Me._certColumn04 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(318358), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn04)
            Me._certColumn05 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365632), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn05)
            Me._certColumn06 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365646), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn06)
            Me._certColumn07 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365660), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn07)
            Me._certColumn08 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365674), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn08)
            Me._certColumn09 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(318372), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn09)
            Me._certColumn10 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(17424), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn10)
            Me._certColumn11 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12276), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn11)
            Me._certColumn12 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12192), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn12)
            Me._certColumn13 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12342), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn13)
            Me._certColumn14 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12450), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn14)
            Me._certColumn15 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12520), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn15)
            Me._certColumn16 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12408), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn16)
            Me._certColumn17 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12242), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn17)
            Me._certColumn18 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12114), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn18)
            Me._certColumn19 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(12056), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn19)
            Me._certColumn20 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11992), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn20)
            Me._certColumn21 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11962), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn21)
            Me._certColumn22 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(318392), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn22)
            Me._certColumn23 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(16250), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn23)
            Me._certColumn24 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(16272), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn24)
            Me._certColumn25 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(16290), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn25)
            Me._certColumn26 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11228), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn26)
            Me._certColumn27 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11848), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn27)
            Me._certColumn28 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11114), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn28)
            Me._certColumn29 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(555566), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn29)
            Me._certColumn30 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(15590), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn30)
            Me._certColumn31 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(15358), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn31)
            Me._certColumn32 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(15166), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn32)
            Me._certColumn33 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11596), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn33)
            Me._certColumn34 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11002), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn34)
            Me._certColumn35 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(10450), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn35)
            Me._certColumn36 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(10886), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn36)
            Me._certColumn37 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(10732), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn37)
            Me._certColumn38 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(10320), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn38)
            Me._certColumn39 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(10584), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn39)
            Me._certColumn40 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(10212), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn40)
            Me._certColumn41 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365768), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn41)
            Me._certColumn42 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(9986), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn42)
            Me._certColumn43 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(9882), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn43)
            Me._certColumn44 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(9684), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn44)
            Me._certColumn45 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(9542), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn45)
            Me._certColumn46 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(9420), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn46)
            Me._certColumn47 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11458), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn47)
            Me._certColumn48 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11380), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn48)
            Me._certColumn49 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(11720), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn49)
            Me._certColumn50 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365824), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn50)
            Me._certColumn51 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(9334), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn51)
            Me._certColumn52 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(9110), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn52)
            Me._certColumn53 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(9216), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn53)
            Me._certColumn54 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(8830), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn54)
            Me._certColumn55 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(8968), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn55)
            Me._certColumn56 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(521072), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn56)
            Me._certColumn57 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(8706), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn57)
            Me._certColumn58 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(8416), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn58)
            Me._certColumn59 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(8264), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn59)
            Me._certColumn60 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365874), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn60)
            Me._certColumn61 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(7866), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn61)
            Me._certColumn62 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(8174), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn62)
            Me._certColumn63 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(7702), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn63)
            Me._certColumn64 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(7506), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn64)
            Me._certColumn65 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(17436), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn65)
            Me._certColumn66 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(7334), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn66)
            Me._certColumn67 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(7156), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn67)
            Me._certColumn68 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(7074), GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn68)
            Me._certColumn69 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(6966), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn69)
            Me._certColumn70 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(6776), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn70)
            Me._certColumn71 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365928), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn71)
            Me._certColumn72 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(555582), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn72)
            Me._certColumn73 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(14958), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn73)
            Me._certColumn74 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(15866), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn74)
            Me._certColumn75 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365948), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn75)
            Me._certColumn76 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(365984), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn76)
            Me._certColumn77 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(6644), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn77)
            Me._certColumn78 = New Global.System.Data.DataColumn(Localization.ResourceStrings.aced(555604), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._certColumn78)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Localization.ResourceStrings.aced(507112), New Global.System.Data.DataColumn() {Me._certColumn01}, true))
            Me._certColumn01.AutoIncrement = true
            Me._certColumn01.AllowDBNull = false
            Me._certColumn01.Unique = true
            Me._certColumn03.MaxLength = 50
            Me._certColumn04.MaxLength = 50
            Me._certColumn10.MaxLength = 50
            Me._certColumn11.MaxLength = 100
            Me._certColumn13.MaxLength = 50
            Me._certColumn14.MaxLength = 50
            Me._certColumn15.MaxLength = 50
            Me._certColumn16.MaxLength = 50
            Me._certColumn17.MaxLength = 50
            Me._certColumn21.DefaultValue = CType(Localization.ResourceStrings.aced(444),String)
            Me._certColumn26.DefaultValue = CType(false,Boolean)
            Me._certColumn27.DefaultValue = CType(0,Decimal)
            Me._certColumn28.DefaultValue = CType(false,Boolean)
            Me._certColumn29.Caption = Localization.ResourceStrings.aced(11114)
            Me._certColumn29.DefaultValue = CType(false,Boolean)
            Me._certColumn30.DefaultValue = CType(Localization.ResourceStrings.aced(11450),String)
            Me._certColumn31.DefaultValue = CType(false,Boolean)
            Me._certColumn32.DefaultValue = CType(false,Boolean)
            Me._certColumn33.DefaultValue = CType(true,Boolean)
            Me._certColumn34.DefaultValue = CType(false,Boolean)
            Me._certColumn35.DefaultValue = CType(true,Boolean)
            Me._certColumn36.DefaultValue = CType(false,Boolean)
            Me._certColumn37.DefaultValue = CType(false,Boolean)
            Me._certColumn38.DefaultValue = CType(false,Boolean)
            Me._certColumn39.DefaultValue = CType(false,Boolean)
            Me._certColumn40.DefaultValue = CType(false,Boolean)
            Me._certColumn42.DefaultValue = CType(false,Boolean)
            Me._certColumn43.DefaultValue = CType(true,Boolean)
            Me._certColumn44.DefaultValue = CType(false,Boolean)
            Me._certColumn45.DefaultValue = CType(false,Boolean)
            Me._certColumn46.DefaultValue = CType(false,Boolean)
            Me._certColumn47.DefaultValue = CType(false,Boolean)
            Me._certColumn48.DefaultValue = CType(10,Integer)
            Me._certColumn49.DefaultValue = CType(false,Boolean)
            Me._certColumn50.DefaultValue = CType(false,Boolean)
            Me._certColumn51.DefaultValue = CType(0,Decimal)
            Me._certColumn52.DefaultValue = CType(false,Boolean)
            Me._certColumn53.DefaultValue = CType(false,Boolean)
            Me._certColumn54.DefaultValue = CType(false,Boolean)
            Me._certColumn55.DefaultValue = CType(false,Boolean)
            Me._certColumn56.DefaultValue = CType(false,Boolean)
            Me._certColumn57.DefaultValue = CType(true,Boolean)
            Me._certColumn58.DefaultValue = CType(false,Boolean)
            Me._certColumn59.DefaultValue = CType(false,Boolean)
            Me._certColumn60.DefaultValue = CType(false,Boolean)
            Me._certColumn61.DefaultValue = CType(false,Boolean)
            Me._certColumn62.DefaultValue = CType(true,Boolean)
            Me._certColumn63.DefaultValue = CType(false,Boolean)
            Me._certColumn64.DefaultValue = CType(true,Boolean)
            Me._certColumn65.DefaultValue = CType(false,Boolean)
            Me._certColumn66.DefaultValue = CType(false,Boolean)
            Me._certColumn67.DefaultValue = CType(0,Decimal)
            Me._certColumn68.DefaultValue = CType(0,Decimal)
            Me._certColumn69.DefaultValue = CType(true,Boolean)
            Me._certColumn70.DefaultValue = CType(false,Boolean)
            Me._certColumn71.DefaultValue = CType(Localization.ResourceStrings.aced(383868),String)
            Me._certColumn72.Caption = Localization.ResourceStrings.aced(365928)
            Me._certColumn72.DefaultValue = CType(Localization.ResourceStrings.aced(383868),String)
            Me._certColumn73.DefaultValue = CType(false,Boolean)
            Me._certColumn75.DefaultValue = CType(false,Boolean)
            Me._certColumn76.DefaultValue = CType(Localization.ResourceStrings.aced(158320),String)
            Me._certColumn77.DefaultValue = CType(false,Boolean)
            Me._certColumn78.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewCertificateRow() As SysValsRow
            Return CType(Me.NewRow,SysValsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal e As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SysValsRow(e)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SysValsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._detailLink2) Is Nothing) Then
                Me._detailLink2.Invoke(Me, New SysValsRowChangeEvent(CType(e.Row,SysValsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._detailLink1) Is Nothing) Then
                Me._detailLink1.Invoke(Me, New SysValsRowChangeEvent(CType(e.Row,SysValsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._detailLink4) Is Nothing) Then
                Me._detailLink4.Invoke(Me, New SysValsRowChangeEvent(CType(e.Row,SysValsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._detailLink3) Is Nothing) Then
                Me._detailLink3.Invoke(Me, New SysValsRowChangeEvent(CType(e.Row,SysValsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveRow(ByVal e As SysValsRow)
            Me.Rows.Remove(e)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal e As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim complexType As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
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
            complexType.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = Localization.ResourceStrings.aced(195582)
            attribute2.FixedValue = Localization.ResourceStrings.aced(555640)
            complexType.Attributes.Add(attribute2)
            complexType.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If e.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = e.Schemas(dsSchema.TargetNamespace).GetEnumerator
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
            e.Add(dsSchema)
            Return complexType
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ClientPixDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientPixRow)
        
        Private _secondaryColumn1 As Global.System.Data.DataColumn
        
        Private _secondaryColumn2 As Global.System.Data.DataColumn
        
        Private _secondaryColumn3 As Global.System.Data.DataColumn
        
        Private _secondaryColumn4 As Global.System.Data.DataColumn
        
        Private _secondaryColumn5 As Global.System.Data.DataColumn
        
        Private _secondaryColumn6 As Global.System.Data.DataColumn
        
        Private _secondaryColumn7 As Global.System.Data.DataColumn
        
        Private _secondaryColumn8 As Global.System.Data.DataColumn
        
        Private _secondaryColumn9 As Global.System.Data.DataColumn
        
        Private _secondaryColumn10 As Global.System.Data.DataColumn
        
        Private _secondaryRelation1 As SecondaryRelation
        
        Private _secondaryRelation2 As SecondaryRelation
        
        Private _secondaryRelation3 As SecondaryRelation
        
        Private _secondaryRelation4 As SecondaryRelation
    End Class
    
End Class
End Namespace
