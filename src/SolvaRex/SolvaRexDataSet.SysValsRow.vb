' Exposes one row of the SysVals table as typed properties, each bound to a column object held by
' the owning SysValsDataTable. Reads go through the DataRow indexer and a CType conversion. Writes
' assign the value back through the same indexer, so the base DataRow's change tracking, events
' and constraint checks apply. Text columns fall back to a default when their null check reports
' true. Numeric and Boolean columns have no fallback: a null there surfaces as a
' StrongTypingException carrying a localized message from Localization.ResourceStrings and the
' original cast error. The _table field is the only state the properties share, and it must point
' at the row's table before the first access.
Namespace SolvaRex
Partial Public Class SolvaRexDataSet
    Inherits System.Data.DataSet

    Partial Public Class SysValsRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Every accessor asks this field for the DataColumn to index with, so it must refer to the
        ''' table this row belongs to before any property is read or written. Indexing by a column
        ''' object rather than by name means a column keeps working after a rename or reorder. The
        ''' object still has to belong to this row's table, or the DataRow indexer rejects it with
        ''' an ArgumentException.
        ''' </summary>
        Private _table As SysValsDataTable

        ''' <summary>
        ''' Nullable text column DetailColumn15. The getter returns String.Empty for a null instead
        ''' of Nothing, so this property alone cannot tell a null from a stored empty string;
        ''' IsAreaCodeNull is the way to distinguish them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property AreaCode() As String
            Get
                ' The null check comes before the cast, so a null column takes the fallback branch
                ' without any conversion being tried.
                If Me.IsAreaCodeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me._table.DetailColumn15), String)
                End If
            End Get
            Set(value As String)
                ' The value is written exactly as given, with no conversion of empty text back to
                ' null. For example, a row whose area code is null reads as String.Empty, and
                ' assigning that result back stores an empty string in place of the null.
                Me(Me._table.DetailColumn15) = value
            End Set
        End Property

        ''' <summary>
        ''' Same null-to-empty pattern as AreaCode, bound to DetailColumn16. Nothing here checks
        ''' format or length, so any limit comes from the column's own settings, such as MaxLength,
        ''' when the setter assigns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Phone() As String
            Get
                If Me.IsPhoneNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me._table.DetailColumn16), String)
                End If
            End Get
            Set(value As String)
                Me(Me._table.DetailColumn16) = value
            End Set
        End Property

        ''' <summary>
        ''' Bound to DetailColumn17 with the same empty-string fallback. The value stays text end to
        ''' end, so leading zeros such as those in "02134" are kept rather than lost to a numeric
        ''' conversion.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Zip() As String
            Get
                If Me.IsZipNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me._table.DetailColumn17), String)
                End If
            End Get
            Set(value As String)
                Me(Me._table.DetailColumn17) = value
            End Set
        End Property

        ''' <summary>
        ''' Non-nullable read with no null check. A DBNull in DetailColumn18 makes the CType fail
        ''' with InvalidCastException, and the Catch turns that into a StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property ServiceTax() As Decimal
            Get
                ' Only InvalidCastException is caught; any other exception raised by the read or
                ' the conversion passes through to the caller unwrapped.
                Try
                    ' CType from Object uses the Visual Basic runtime conversion, so a boxed
                    ' Decimal comes back unchanged, while other numeric types or numeric text are
                    ' converted rather than rejected.
                    Return CType(Me(Me._table.DetailColumn18), Decimal)
                Catch e As InvalidCastException
                    ' The message is looked up by a fixed key on each failure. The caught
                    ' exception becomes the inner exception, so the original cast error stays
                    ' visible to whoever handles this one.
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(577812), e)
                End Try
            End Get
            Set(value As Decimal)
                ' The Decimal is boxed into the row; the DataRow checks it against the column's
                ' type and raises its column change events before the value is kept.
                Me(Me._table.DetailColumn18) = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as ServiceTax on DetailColumn19, with its own message key. If the column
        ''' can be empty, check the row's IsNull on this column before reading, since there is no
        ''' fallback value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property RetailTax() As Decimal
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn19), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(577942), e)
                End Try
            End Get
            Set(value As Decimal)
                Me(Me._table.DetailColumn19) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer read from DetailColumn20 through a Visual Basic CType from Object. If the column
        ''' ever held a non-integer number, it would be rounded with halves going to the even
        ''' neighbour: 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property PointCalc() As Integer
            Get
                Try
                    ' A stored value outside the Integer range, such as 3000000000, raises
                    ' OverflowException rather than InvalidCastException. The Catch below does not
                    ' handle it, so it reaches the caller unwrapped.
                    Return CType(Me(Me._table.DetailColumn20), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(578070), e)
                End Try
            End Get
            Set(value As Integer)
                ' Writing an Integer boxes it into the row; the column type decides whether the
                ' value is accepted as is or converted.
                Me(Me._table.DetailColumn20) = value
            End Set
        End Property

        ''' <summary>
        ''' Text column DetailColumn21. It is the only nullable text column here whose fallback is
        ''' not String.Empty: a null returns the localized resource string with key 444, so what
        ''' callers see as the default depends on that lookup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property PointMax() As String
            Get
                If Me.IsPointMaxNull Then
                    ' The fallback is fetched on every read and is never written into the row, so
                    ' the column stays null until something assigns it.
                    Return Localization.ResourceStrings.GetString(444)
                Else
                    Return CType(Me(Me._table.DetailColumn21), String)
                End If
            End Get
            Set(value As String)
                ' Assigning a value read from a null row stores the fallback text in the column.
                ' Later reads then return it from the row instead of from the resources, even if
                ' the resource text changes.
                Me(Me._table.DetailColumn21) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag in DetailColumn22 with no null fallback. A null throws
        ''' StrongTypingException instead of reading as False, so a new row needs a value, or a
        ''' column default, before this is read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property EmailEnabled() As Boolean
            Get
                Try
                    ' CType to Boolean from Object also accepts numbers and text: a stored 0 reads
                    ' as False, any other number as True, and the strings "True" and "False" are
                    ' parsed.
                    Return CType(Me(Me._table.DetailColumn22), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(578198), e)
                End Try
            End Get
            Set(value As Boolean)
                ' The setter only stores the flag; nothing in this row reacts to the change beyond
                ' the DataRow's own events.
                Me(Me._table.DetailColumn22) = value
            End Set
        End Property

        ''' <summary>
        ''' The time is kept as text in DetailColumn23 and is not parsed here. Callers that need a
        ''' time value must parse it themselves and handle String.Empty, which is what a null
        ''' returns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property StartTime() As String
            Get
                If Me.IsStartTimeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me._table.DetailColumn23), String)
                End If
            End Get
            Set(value As String)
                Me(Me._table.DetailColumn23) = value
            End Set
        End Property

        ''' <summary>
        ''' Text column DetailColumn24 holding the end time paired with StartTime. Nothing in this
        ''' row compares the two, so an end earlier than the start is not rejected here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property EndTime() As String
            Get
                If Me.IsEndTimeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me._table.DetailColumn24), String)
                End If
            End Get
            Set(value As String)
                Me(Me._table.DetailColumn24) = value
            End Set
        End Property

        ''' <summary>
        ''' Text column DetailColumn25 with the empty-string fallback. Its content is returned
        ''' whole; it is not validated or split into parts here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property DOW() As String
            Get
                If Me.IsDOWNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me._table.DetailColumn25), String)
                End If
            End Get
            Set(value As String)
                Me(Me._table.DetailColumn25) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn26. As with the other flags, reading a null throws rather
        ''' than returning a default.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UseApptType() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn26), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(578332), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn26) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal on DetailColumn27, returned exactly as stored with no scaling or range check. A
        ''' stored 5 comes back as 5, not 0.05, so callers decide how to interpret it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property PointsPercent() As Decimal
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn27), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(578464), e)
                End Try
            End Get
            Set(value As Decimal)
                Me(Me._table.DetailColumn27) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn28 following the non-nullable pattern, with a message key of
        ''' its own.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property CashMgt() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn28), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(578600), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn28) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn29. Its message key differs from CashMgt's, so a failure
        ''' report shows which property was read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property TipMgt() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn29), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(578724), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn29) = value
            End Set
        End Property

        ''' <summary>
        ''' Text column DetailColumn30 with the empty-string fallback. The value passes through as
        ''' is, with no path normalisation and no check that anything exists at it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property XChargeFile() As String
            Get
                If Me.IsXChargeFileNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me._table.DetailColumn30), String)
                End If
            End Get
            Set(value As String)
                Me(Me._table.DetailColumn30) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn31; a null or unconvertible value becomes a
        ''' StrongTypingException with this property's own message.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UseMW() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn31), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(578846), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn31) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn32, read and written independently of UseMW; nothing here
        ''' keeps the two flags consistent with each other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UsePayPro() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn32), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(578966), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn32) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn33. It does not consult PointCalc, PointMax or
        ''' PointsPercent; each is read from its own column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UsePoints() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn33), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(579094), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn33) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn34 following the same throw-on-null pattern.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property TrackReferral() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn34), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(579222), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn34) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn35; like every Boolean here, a stored nonzero number reads
        ''' as True.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property ShowWaitList() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn35), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(579358), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn35) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn36. The setter stores only the flag and does not generate or
        ''' assign any number.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property AutoServNumber() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn36), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(579492), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn36) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn37, independent of PayRetCommDiscount below; setting one
        ''' does not change the other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property PayCommDiscount() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn37), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(579630), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn37) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on DetailColumn38, the last DetailColumn-bound property in this row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property PayRetCommDiscount() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.DetailColumn38), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(579770), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.DetailColumn38) = value
            End Set
        End Property

        ''' <summary>
        ''' From here on, properties bind to CertColumn fields instead of DetailColumn ones, with
        ''' numbering continuing from 39. Each getter and setter must keep using the same column
        ''' object, or reads and writes would hit different columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property CancelLogging() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn39), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(579916), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn39) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn40; the same non-nullable pattern applies, so a null in a
        ''' freshly added row throws on first read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property AutoPrePay() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn40), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(580052), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn40) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn41, with its own message key for the wrapped cast error.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property IncTimeRepo() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn41), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(580182), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn41) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn42. It only records a setting; nothing here talks to a device.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Scanner() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn42), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(580314), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn42) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn43 following the throw-on-null pattern.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property PrintGiftTxn() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn43), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(580438), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn43) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn44; a failed cast is reported with this property's own
        ''' localized message.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property ShowDailyConflict() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn44), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(580572), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn44) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn45, read and written separately from EnableTextMsg. Nothing
        ''' here ties one to the other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property PromptForTextMsg() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn45), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(580716), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn45) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn46, stored independently of PromptForTextMsg.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property EnableTextMsg() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn46), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(580858), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn46) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn47; the property name is used as it stands by callers, so
        ''' renaming it changes the public surface of the row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property EanbleCloudAppt() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn47), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(580994), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn47) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer on CertColumn48, with the same rounding and overflow behaviour as PointCalc.
        ''' Nothing here checks for zero or negative values, so a stored 0 is returned as 0.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property CloudApptTimer() As Integer
            Get
                Try
                    Return CType(Me(Me._table.CertColumn48), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(581134), e)
                End Try
            End Get
            Set(value As Integer)
                Me(Me._table.CertColumn48) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn49, separate from UsePoints and AutoLoyalty; each flag is read
        ''' from its own column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property EnableAutoPoints() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn49), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(581272), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn49) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn50 following the non-nullable pattern.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property AutoLoyalty() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn50), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(581414), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn50) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal on CertColumn51, returned unchanged with no rounding to currency places; a
        ''' stored 100.125 comes back as 100.125.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property DailyCashDefault() As Decimal
            Get
                Try
                    Return CType(Me(Me._table.CertColumn51), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(581546), e)
                End Try
            End Get
            Set(value As Decimal)
                Me(Me._table.CertColumn51) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn52; a null throws StrongTypingException rather than reading as
        ''' False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UseTicketNumber() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn52), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(581688), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn52) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn53, independent of UseTicketNumber; nothing here requires one
        ''' to be set before the other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property HoldTicketMode() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn53), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(581828), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn53) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn54, distinct from UseEmployeePass below, with its own column
        ''' and message key.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UsePOSEmployeePass() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn54), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(581966), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn54) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn55, stored separately from UsePOSEmployeePass.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UseEmployeePass() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn55), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(582112), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn55) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn56 following the same throw-on-null pattern.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UseServiceReminder() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn56), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(582252), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn56) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn57; as with the others, its setter stores the value without
        ''' further checks.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UseDefaultWalkin() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn57), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(582398), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn57) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn58, read through the Visual Basic Boolean conversion.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property AskForPreBook() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn58), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(582540), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn58) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag on CertColumn59. It only stores the setting; no tip validation happens in
        ''' this row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property DisableTipValidation() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn59), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(582676), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn59) = value
            End Set
        End Property

        ''' <summary>
        ''' Despite its name this is a Boolean flag on CertColumn60, not stored password text. Like
        ''' the other flags, it throws StrongTypingException when the column is null.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property EmployeeTimeClockPassword() As Boolean
            Get
                Try
                    Return CType(Me(Me._table.CertColumn60), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException(Localization.ResourceStrings.GetString(582826), e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me._table.CertColumn60) = value
            End Set
        End Property

    End Class
End Class
End Namespace
