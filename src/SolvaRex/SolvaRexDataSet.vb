' Defines two typed DataTables nested in SolvaRexDataSet, with every column name, table name and
' schema string fetched from ResourceStrings.aced by fixed index. ApptEmailDataTable builds its
' typed columns with lengths and defaults, and passes each DataTable row event on to a typed
' handler delegate. KeyTable stores two byte-array columns, an auto-incremented integer key that
' is also the primary key, and a name, and offers helpers to create, add, find and remove rows.
' Both tables override NewRowFromBuilder so DataTable builds their own row classes, and every
' typed cast here depends on that. KeyTable gets its column fields from InitializeColumns when
' built new and from BindColumns when deserialized or cloned, and the two look columns up by the
' same names, so they must stay in step.
Imports System.Runtime.Serialization
Imports Localization

Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits DataSet

    Partial Public Class ApptEmailDataTable
        Inherits TypedTableBase(Of ApptEmailRow)

        ''' <summary>
        ''' InitializeColumns sets these fields and adds the columns in this order, which is also
        ''' the order of each row's ItemArray values.
        ''' </summary>
        Private _idColumn As DataColumn

        Private _subjectColumn As DataColumn

        Private _issuerColumn As DataColumn

        Private _fingerprintColumn As DataColumn

        Private _expiresColumn As DataColumn

        Private _serialColumn As DataColumn

        Private _thumbprintColumn As DataColumn

        Private _algorithmColumn As DataColumn

        Private _sizeColumn As DataColumn

        Private _lengthColumn As DataColumn

        Private _flagsColumn As DataColumn

        Private _value11Column As DataColumn

        Private _notBeforeColumn As DataColumn

        Private _notAfterColumn As DataColumn

        Private _pageColumn As DataColumn

        Private _pageSizeColumn As DataColumn

        Private _rowCountColumn As DataColumn

        Private _offsetColumn As DataColumn

        Private _levelColumn As DataColumn

        Private _parentColumn As DataColumn

        Private _notesColumn As DataColumn

        Private _captionColumn As DataColumn

        Private _statusColumn As DataColumn

        Private _createdColumn As DataColumn

        Private _commentColumn As DataColumn

        Private _orderColumn As DataColumn

        Private _codeColumn As DataColumn

        Private _groupColumn As DataColumn

        Private _labelColumn As DataColumn

        Private _titleColumn As DataColumn

        Private _rankColumn As DataColumn

        Private _sourceColumn As DataColumn

        Private _dataColumn As DataColumn

        ''' <summary>
        ''' Typed handler delegates that the On* overrides below call; each is checked for Nothing
        ''' first, so with none set only the base DataTable event runs.
        ''' </summary>
        Private _rowChangingHandler As CertificateRowChangeEventHandler3

        Private _rowChangedHandler As CertificateRowChangeEventHandler3

        Private _rowDeletingHandler As CertificateRowChangeEventHandler3

        Private _rowDeletedHandler As CertificateRowChangeEventHandler3

        ''' <summary>
        ''' Creates and adds every column, then sets auto-increment, lengths, captions and defaults;
        ''' the names come from ResourceStrings.aced, so any lookup by name must use the same index.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Private Sub InitializeColumns()
            Me._idColumn = New DataColumn(ResourceStrings.aced(31582), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._subjectColumn = New DataColumn(ResourceStrings.aced(918), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._subjectColumn)
            Me._issuerColumn = New DataColumn(ResourceStrings.aced(878), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._issuerColumn)
            Me._fingerprintColumn = New DataColumn(ResourceStrings.aced(25648), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._fingerprintColumn)
            Me._expiresColumn = New DataColumn(ResourceStrings.aced(25226), GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._expiresColumn)
            Me._serialColumn = New DataColumn(ResourceStrings.aced(18714), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._serialColumn)
            Me._thumbprintColumn = New DataColumn(ResourceStrings.aced(2392), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._thumbprintColumn)
            Me._algorithmColumn = New DataColumn(ResourceStrings.aced(17938), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._algorithmColumn)
            Me._sizeColumn = New DataColumn(ResourceStrings.aced(3024), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sizeColumn)
            Me._lengthColumn = New DataColumn(ResourceStrings.aced(18758), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._lengthColumn)
            Me._flagsColumn = New DataColumn(ResourceStrings.aced(17922), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._flagsColumn)
            Me._value11Column = New DataColumn(ResourceStrings.aced(18690), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._value11Column)
            Me._notBeforeColumn = New DataColumn(ResourceStrings.aced(65458), GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._notBeforeColumn)
            Me._notAfterColumn = New DataColumn(ResourceStrings.aced(65440), GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._notAfterColumn)
            Me._pageColumn = New DataColumn(ResourceStrings.aced(39776), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._pageColumn)
            Me._pageSizeColumn = New DataColumn(ResourceStrings.aced(39790), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._pageSizeColumn)
            Me._rowCountColumn = New DataColumn(ResourceStrings.aced(39806), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._rowCountColumn)
            Me._offsetColumn = New DataColumn(ResourceStrings.aced(39820), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._offsetColumn)
            Me._levelColumn = New DataColumn(ResourceStrings.aced(39836), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._levelColumn)
            Me._parentColumn = New DataColumn(ResourceStrings.aced(39850), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._parentColumn)
            Me._notesColumn = New DataColumn(ResourceStrings.aced(104702), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._notesColumn)
            Me._captionColumn = New DataColumn(ResourceStrings.aced(31758), GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._captionColumn)
            Me._statusColumn = New DataColumn(ResourceStrings.aced(439532), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._statusColumn)
            Me._createdColumn = New DataColumn(ResourceStrings.aced(52398), GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._createdColumn)
            Me._commentColumn = New DataColumn(ResourceStrings.aced(556688), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._commentColumn)
            Me._orderColumn = New DataColumn(ResourceStrings.aced(31622), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._orderColumn)
            Me._codeColumn = New DataColumn(ResourceStrings.aced(556610), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._codeColumn)
            Me._groupColumn = New DataColumn(ResourceStrings.aced(556636), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._groupColumn)
            Me._labelColumn = New DataColumn(ResourceStrings.aced(556706), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._labelColumn)
            Me._titleColumn = New DataColumn(ResourceStrings.aced(556738), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._titleColumn)
            Me._rankColumn = New DataColumn(ResourceStrings.aced(470288), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._rankColumn)
            Me._sourceColumn = New DataColumn(ResourceStrings.aced(556766), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sourceColumn)
            Me._dataColumn = New DataColumn(ResourceStrings.aced(164544), GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._dataColumn)
            ' With the default seed 0 and step 1, rows added one after another get ids 0, 1, 2, so
            ' the third new row gets 2.
            Me._idColumn.AutoIncrement = True
            ' MaxLength is enforced on assignment: storing a 51-character string in this column
            ' throws instead of truncating.
            Me._subjectColumn.MaxLength = 50
            Me._issuerColumn.MaxLength = 50
            Me._fingerprintColumn.MaxLength = 128
            Me._serialColumn.MaxLength = 15
            ' A DefaultValue fills rows made by NewRow, so a new row reads an empty string here
            ' rather than DBNull until it is set.
            Me._notesColumn.DefaultValue = CType("", Object)
            ' Caption changes only the display text; the column name set at creation, and so any
            ' lookup by name, stays the same.
            Me._captionColumn.Caption = ResourceStrings.aced(52398)
            ' Status, code, group and rank all default to 0 on new rows, so numeric reads of a
            ' fresh row need no DBNull check.
            Me._statusColumn.DefaultValue = CType(0, Object)
            Me._commentColumn.DefaultValue = CType("", Object)
            Me._codeColumn.DefaultValue = CType(0, Object)
            Me._groupColumn.DefaultValue = CType(0, Object)
            Me._labelColumn.Caption = ResourceStrings.aced(556610)
            Me._labelColumn.DefaultValue = CType("", Object)
            Me._titleColumn.Caption = ResourceStrings.aced(556636)
            Me._titleColumn.DefaultValue = CType("", Object)
            Me._rankColumn.DefaultValue = CType(0, Object)

        End Sub
        ''' <summary>
        ''' Returns a detached row with column defaults applied; it joins the table only once added
        ''' to Rows, and the cast holds because NewRowFromBuilder builds ApptEmailRow.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function NewCertificateRow() As ApptEmailRow
            Return CType(Me.NewRow, ApptEmailRow)
        End Function

        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' DataTable calls this for every row it creates. Returning ApptEmailRow here is
            ' what keeps the casts in NewCertificateRow and in the event overrides valid.
            Return New ApptEmailRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class the row type, so arrays of rows it builds, such as those from
        ''' Select, hold ApptEmailRow instances.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ApptEmailRow)
        End Function

        ''' <summary>
        ''' The base runs first, so plain RowChanged subscribers see the change before the typed
        ''' handler, which gets the same row and action wrapped in ApptEmailRowChangeEvent.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Me._rowChangedHandler.Invoke(Me, New ApptEmailRowChangeEvent(CType(e.Row, ApptEmailRow), e.Action))
            End If

        End Sub

        ''' <summary>
        ''' Raised before the change is committed; an exception thrown by a handler propagates out
        ''' of the edit and the change does not take effect.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Me._rowChangingHandler.Invoke(Me, New ApptEmailRowChangeEvent(CType(e.Row, ApptEmailRow), e.Action))
            End If

        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted, so a handler reading the row's current values
        ''' gets an exception; original values are still readable.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Me._rowDeletedHandler.Invoke(Me, New ApptEmailRowChangeEvent(CType(e.Row, ApptEmailRow), e.Action))
            End If

        End Sub

        ''' <summary>
        ''' Raised before the delete is applied, while the row's values can still be read.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Me._rowDeletingHandler.Invoke(Me, New ApptEmailRowChangeEvent(CType(e.Row, ApptEmailRow), e.Action))
            End If

        End Sub

        ''' <summary>
        ''' Rows.Remove detaches the row outright, unlike DataRow.Delete, which keeps it marked
        ''' Deleted for a later update; the row must belong to this table or Remove throws.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub RemoveCertificateRow(ByVal row As ApptEmailRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Builds a complex type of two wildcard elements and two fixed attributes, and makes sure
        ''' the DataSet's own schema is in xs once, comparing serialized bytes with any schema
        ''' already registered under its target namespace.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim any1 As System.Xml.Schema.XmlSchemaAny
            Dim any2 As System.Xml.Schema.XmlSchemaAny
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute
            Dim ds As SolvaRexDataSet
            Dim complexType As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim dsSchema As System.Xml.Schema.XmlSchema
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            ' One fresh SolvaRexDataSet supplies both the fixed namespace value for attribute1 and
            ' the schema that is compared and added below.
            ds = New SolvaRexDataSet
            any1 = New System.Xml.Schema.XmlSchemaAny
            any1.Namespace = ResourceStrings.aced(195406)
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue lets this wildcard appear zero or
            ' unbounded times; Lax processing validates such elements only when a schema for them
            ' is known.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            any2 = New System.Xml.Schema.XmlSchemaAny
            any2.Namespace = ResourceStrings.aced(195474)
            ' This wildcard must appear at least once; MaxOccurs is left at its default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            attribute1 = New System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = ResourceStrings.aced(195560)
            ' FixedValue means that where this attribute appears in an instance document it must
            ' carry exactly this value.
            attribute1.FixedValue = ds.Namespace
            complexType.Attributes.Add(attribute1)
            attribute2 = New System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = ResourceStrings.aced(195582)
            attribute2.FixedValue = ResourceStrings.aced(556804)
            complexType.Attributes.Add(attribute2)
            complexType.Particle = sequence
            dsSchema = ds.GetSchemaSerializable
            ' The comparison is done only when xs already holds schemas under the same target
            ' namespace; otherwise control goes straight to xs.Add.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' Both schemas are written into memory so they can be compared byte by byte: s1
                ' holds ours, written once, and s2 is reused for each candidate.
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        ' Clearing s2 drops the previous candidate's bytes, so each comparison
                        ' sees only the schema now being checked.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first as a cheap filter: a 900-byte candidate
                        ' against an 880-byte s1 is skipped without reading a byte.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Advances both streams one byte at a time while the bytes match,
                            ' stopping at the end of s1 or at the first pair that differs.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 counts as a match, so the method returns
                            ' without adding, and repeated calls add no second copy of the same
                            ' schema.
                            If (s1.Position = s1.Length) Then
                                Return complexType
                            End If
                        End If

                    Loop
                Finally
                    ' Runs whether the loop returned early on a match, ended with no match, or
                    ' Write threw, so both streams are closed on each path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when no identical schema was found, including when the namespace was absent;
            ' a differing schema under the same namespace stays alongside the one added here.
            xs.Add(dsSchema)
            Return complexType
        End Function
    End Class

    <System.Serializable(), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class KeyTable
        Inherits TypedTableBase(Of KeyRow)

        ''' <summary>
        ''' Set by InitializeColumns for a new table and by BindColumns after deserialization or
        ''' cloning; the public properties return these objects.
        ''' </summary>
        Private _dataColumn As DataColumn

        Private _hashColumn As DataColumn

        Private _keyIdColumn As DataColumn

        Private _nameColumn As DataColumn

        ''' <summary>
        ''' Sets the table name first, then brackets column and constraint setup between BeginInit
        ''' and EndInit so it is applied as one initialization.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = ResourceStrings.aced(168600)
            Me.BeginInit()
            Me.InitializeColumns()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' The base constructor restores columns and rows from the serialized data without running
        ''' InitializeColumns, so BindColumns must point the fields at the restored columns or the
        ''' column properties would return Nothing.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.BindColumns()
        End Sub

        ''' <summary>
        ''' The property names differ from the field names: BlobData returns _dataColumn, BlobHash
        ''' _hashColumn, KeyId _keyIdColumn and KeyName _nameColumn.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public ReadOnly Property BlobData() As DataColumn
            Get
                Return Me._dataColumn
            End Get
        End Property

        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public ReadOnly Property BlobHash() As DataColumn
            Get
                Return Me._hashColumn
            End Get
        End Property

        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public ReadOnly Property KeyId() As DataColumn
            Get
                Return Me._keyIdColumn
            End Get
        End Property

        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public ReadOnly Property KeyName() As DataColumn
            Get
                Return Me._nameColumn
            End Get
        End Property

        ''' <summary>
        ''' Equals Rows.Count, which still counts rows marked Deleted until their changes are
        ''' accepted.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at that position; an index outside 0 to Count - 1 throws
        ''' IndexOutOfRangeException from Rows.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As KeyRow
            Get
                Return CType(Me.Rows(index), KeyRow)
            End Get
        End Property

        ''' <summary>
        ''' The four events are raised from the On* overrides below, each after the base DataTable
        ''' event.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event KeyRowChanging As KeyRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event KeyRowChanged As KeyRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event KeyRowDeleting As KeyRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event KeyRowDeleted As KeyRowChangeEventHandler

        ''' <summary>
        ''' The row should come from NewKeyRow on this table; Rows.Add throws if it already belongs
        ''' to a table or if its key repeats an existing one.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub AddRow(ByVal row As KeyRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The array follows the column order of InitializeColumns: data, hash, key id, name;
        ''' Nothing for the key id leaves the auto-increment value the new row received, so the
        ''' first AddKey on an empty table gets key 0.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function AddKey(ByVal data() As Byte, ByVal hash() As Byte, ByVal name As String) As KeyRow
            Dim rowKeyRow As KeyRow = CType(Me.NewRow, KeyRow)
            Dim columnValuesArray() As Object = New Object() {data, hash, Nothing, name}
            rowKeyRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowKeyRow)
            Return rowKeyRow
        End Function

        ''' <summary>
        ''' Rows.Find searches the primary key set up in InitializeColumns and returns Nothing when
        ''' no row matches: with keys 0, 1 and 2, FindById(5) returns Nothing.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function FindById(ByVal id As Integer) As KeyRow
            Return CType(Me.Rows.Find(New Object() {id}), KeyRow)
        End Function

        ''' <summary>
        ''' The clone has this table's schema but no rows; BindColumns points its fields at its own
        ''' column collection so its properties do not return columns of another table.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Overrides Function Clone() As DataTable
            Dim cln As KeyTable = CType(MyBase.Clone, KeyTable)
            cln.BindColumns()
            Return cln
        End Function

        ''' <summary>
        ''' Lets the base Clone and Copy create a KeyTable rather than a plain DataTable, which
        ''' keeps the cast in Clone valid.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New KeyTable
        End Function

        ''' <summary>
        ''' Looks columns up by the same names InitializeColumns used; a name that is not found
        ''' makes Columns(name) return Nothing, and that field stays Nothing.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Sub BindColumns()
            Me._dataColumn = MyBase.Columns(ResourceStrings.aced(39918))
            Me._hashColumn = MyBase.Columns(ResourceStrings.aced(39940))
            Me._keyIdColumn = MyBase.Columns(ResourceStrings.aced(3024))
            Me._nameColumn = MyBase.Columns(ResourceStrings.aced(20144))
        End Sub

        ''' <summary>
        ''' Creates the four columns, then the primary-key constraint and the key column settings;
        ''' BindColumns depends on these names.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Private Sub InitializeColumns()
            Me._dataColumn = New DataColumn(ResourceStrings.aced(39918), GetType(Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._dataColumn)
            Me._hashColumn = New DataColumn(ResourceStrings.aced(39940), GetType(Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._hashColumn)
            Me._keyIdColumn = New DataColumn(ResourceStrings.aced(3024), GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._keyIdColumn)
            Me._nameColumn = New DataColumn(ResourceStrings.aced(20144), GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nameColumn)
            ' The True argument makes the constraint the table's primary key on the key column,
            ' which is what lets FindById use Rows.Find and rejects rows with a repeated key.
            Me.Constraints.Add(New UniqueConstraint(ResourceStrings.aced(507112), New DataColumn() {Me._keyIdColumn}, True))
            Me._keyIdColumn.AutoIncrement = True
            ' The key column may not be null; rows from NewRow always pass because auto-increment
            ' fills a value.
            Me._keyIdColumn.AllowDBNull = False
            Me._keyIdColumn.Unique = True

        End Sub

        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function NewKeyRow() As KeyRow
            Return CType(Me.NewRow, KeyRow)
        End Function

        ''' <summary>
        ''' Same role as in ApptEmailDataTable: it makes the KeyRow casts in NewKeyRow, Item,
        ''' FindById and the event overrides valid.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New KeyRow(builder)
        End Function

        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(KeyRow)
        End Function

        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' RaiseEvent does nothing when there are no subscribers, so no null check is needed
            ' here, unlike the delegate fields in ApptEmailDataTable.
            RaiseEvent KeyRowChanged(Me, New KeyRowChangeEvent(CType(e.Row, KeyRow), e.Action))

        End Sub

        ''' <summary>
        ''' Raised before the change is committed, so an exception from a KeyRowChanging handler
        ''' propagates and stops the change.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent KeyRowChanging(Me, New KeyRowChangeEvent(CType(e.Row, KeyRow), e.Action))

        End Sub

        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent KeyRowDeleted(Me, New KeyRowChangeEvent(CType(e.Row, KeyRow), e.Action))

        End Sub

        ''' <summary>
        ''' Raised before the delete is applied, while the row's current values can still be read;
        ''' KeyRowDeleted follows after the row is marked Deleted.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent KeyRowDeleting(Me, New KeyRowChangeEvent(CType(e.Row, KeyRow), e.Action))

        End Sub

        ''' <summary>
        ''' Detaches the row from Rows entirely rather than marking it Deleted; a row that belongs
        ''' to another table makes Remove throw.
        ''' </summary>
        <DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub RemoveRow(ByVal row As KeyRow)
            Me.Rows.Remove(row)
        End Sub

    End Class
End Class
End Namespace
