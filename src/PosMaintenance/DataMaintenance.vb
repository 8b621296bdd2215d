' Upgrades a database one numbered step at a time. RunMigrationStep takes the version currently
' stored, runs the statements and helper routines for that one step, and asks SaveSystemValues to
' write the next number into the first row of the system-values table. The statement texts come
' from Localization.ResourceStrings by numeric key, and most run through
' DataAccess.DatabaseHelper.TryExecuteCommand, whose Boolean result decides whether a step goes
' on. The private helpers change data in one of two ways: one command per row, or an adapter with
' an OleDbCommandBuilder that is filled and updated over Session.AppState.SecondaryConnection. A
' step's number only moves forward when its save succeeds, so a step that did not advance runs its
' statements again when it is next called with the same number.
Imports System.Data.OleDb


Namespace PosMaintenance
Module DataMaintenance
   ''' <summary>
   ''' Set from the connection argument at the start of every RunMigrationStep call and kept until
   ''' the next call. The adapters in this module are built on Session.AppState.SecondaryConnection,
   ''' and the statements go through DataAccess.DatabaseHelper; neither of them is given this field
   ''' here.
   ''' </summary>
   Private migrationConnection As System.Data.OleDb.OleDbConnection
   ''' <summary>
   ''' Records a version number in the database and reports whether the write reached it. It reads
   ''' the system-values table through an adapter, puts version into one column of the first row and
   ''' sends that change back. RunMigrationStep, RunStep81Updates and AddSignatureAndFeeFields only
   ''' move their version forward when this returns True. A False leaves the stored number as it
   ''' was, so the same step runs again on the next call with that number.
   ''' </summary>
   Public Function SaveSystemValues(ByVal version As Integer) As Boolean
      'This is called when a schema change has been made to the client file
      '   and the system is ready to go on.
      '   Certain functions can be used specifically for tests and others
      '   can be used after all tests have been sucessfully completed to make
      '   data changes necessary to match corresponding schema changes.

      ' Change the version of the data to the next incremntal version and update
      ' the date at which it was changed
      Dim updated As Boolean = False
      ' The select text comes from resource 199168 and runs on
      ' Session.AppState.SecondaryConnection, the connection that every adapter in this module is
      ' built on.
      Dim sql As String = Localization.ResourceStrings.GetString(199168)
      Dim adapter As New System.Data.OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
      ' The builder is not referenced again, but creating it attaches it to the adapter. Update
      ' below then gets an UPDATE command generated from the select. Generation needs the selected
      ' columns to include a primary key or unique column, and without such a column Update throws
      ' instead of writing.
      Dim builder As New System.Data.OleDb.OleDbCommandBuilder(adapter)

      Dim data As New SolvaRex.SolvaRexDataSet()

      ' Fill opens the connection itself if it is closed and leaves it as it found it. Rows only
      ' land in data.SysVals if the table name from resource 6758 matches that typed table. Under
      ' any other name Fill creates a separate table, SysVals stays empty and the method returns
      ' False.
      adapter.Fill(data, Localization.ResourceStrings.GetString(6758))

      ' An empty table leaves no row modified, so Update below sends no command, returns 0, and
      ' the method reports False; the caller then keeps its old version.
      If data.SysVals.Rows.Count > 0 Then
         ' Only the first row is touched, and only the column named by resource 199262; any other
         ' rows are left as loaded. This assignment marks the row Modified, which is what makes
         ' Update issue a command at all.
         data.SysVals.Rows(0)(Localization.ResourceStrings.GetString(199262)) = version
      End If

      ' Update returns how many rows the database reported as changed. With one row set above, a
      ' successful write returns 1 and the result is True. A return of 0, for example when the
      ' generated command matched no row, gives False. Exceptions from Fill or Update are not
      ' caught here and pass to the caller.
      If adapter.Update(data.SysVals) > 0 Then
         updated = True
      End If

      Return updated
   End Function


   ''' <summary>
   ''' Sends one statement per retail row, built from resource text around that row's Vendor text
   ''' and Retail_ID. The rows are only read: the data set is never sent back, and each command's
   ''' result is ignored, so one failing row does not stop the rows after it.
   ''' </summary>
   Public Sub LogRetailVendors()

      ' This sub is no longer needed.   It's purpose was to update retail items
      ' that were marked as consignment items to now be marked as homemade items
      ' to avoid the confusion of a times-changing meaning of this field.
      ' Homemade field no longer exists, so retail items will also no longer have this field

      Dim data As SolvaRex.SolvaRexDataSet
      ' FillPbDataSet takes a select text and a table name. The loop then reads data.Retail, so
      ' the table name from resource 38604 has to be the one that typed table uses, or no rows are
      ' visited.
      data = DataAccess.DatabaseHelper.FillPbDataSet(Localization.ResourceStrings.GetString(199284), Localization.ResourceStrings.GetString(38604))

      For Each retailRow As SolvaRex.SolvaRexDataSet.RetailRow In data.Retail.Rows

         ' The statement is resource 199592, then the vendor text with every occurrence of
         ' resource 26240 replaced by resource 27406, then resource 199648, then Retail_ID. This
         ' substitution pair is used on every stored text spliced into a statement or filter in
         ' this module. For a row with Retail_ID 12 the statement ends in the digits 12.
         DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(199592) & retailRow.Vendor.Replace(Localization.ResourceStrings.GetString(26240), Localization.ResourceStrings.GetString(27406)) & Localization.ResourceStrings.GetString(199648) & retailRow.Retail_ID)

      Next
   End Sub
   ''' <summary>
   ''' Builds one statement from five pieces in this order: resource 199688, the field name,
   ''' resource 199792, the value, and resource 199802. It then runs the statement. Name and value
   ''' are spliced in exactly as given, without the 26240 substitution, and every caller here passes
   ''' texts assembled from resources. The command's result is discarded, so callers cannot tell
   ''' whether the row was written.
   ''' </summary>
   Private Sub InsertFieldValue(ByVal fieldName As String, ByVal fieldValue As String)
      Dim sql As String = ""

      sql = Localization.ResourceStrings.GetString(199688) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)

      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
   End Sub

   ''' <summary>
   ''' Runs five statements in a fixed order. The first is taken whole from resource 199810; each of
   ''' the other four is a prefix, a field list and the closing resource 199802. No result is
   ''' checked, so a failure in the first does not stop the four after it, and step 132 saves its
   ''' version whatever happens here.
   ''' </summary>
   Private Sub UpdateFeeSchedule()
      '    Procedure: m2899UpdateFeeSchedule
      '    Created:   10/31/2011
      '    Purpose:   Add new fields to the fee schedule table for the
      '               fees associated with the Pro Processor Series
      '-----------------------------------------------------------------

      ' read the add command from the stored string

      Dim fieldList As String
      Dim sql As String

      sql = Localization.ResourceStrings.GetString(199810)

      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      ' read the update command from the stored string
      fieldList = Localization.ResourceStrings.GetString(128094)
      ' This field list is the single resource 128094. The three statements below each append
      ' resource 129368 to their own list before wrapping it.
      sql = Localization.ResourceStrings.GetString(199974) & fieldList & Localization.ResourceStrings.GetString(199802)

      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      ' read the update command from the stored string
      fieldList = Localization.ResourceStrings.GetString(129098)
      ' From here on every list ends with resource 129368, so that text is part of all three
      ' remaining statements. Only the leading list and the statement prefix differ between them.
      fieldList = fieldList + Localization.ResourceStrings.GetString(129368)
      sql = Localization.ResourceStrings.GetString(200082) & fieldList & Localization.ResourceStrings.GetString(199802)

      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      ' read the update command from the stored string
      fieldList = Localization.ResourceStrings.GetString(129424)
      fieldList = fieldList + Localization.ResourceStrings.GetString(129368)
      sql = Localization.ResourceStrings.GetString(200192) & fieldList & Localization.ResourceStrings.GetString(199802)

      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      ' read the update command from the stored string
      fieldList = Localization.ResourceStrings.GetString(129572)
      fieldList = fieldList + Localization.ResourceStrings.GetString(129368)
      sql = Localization.ResourceStrings.GetString(200302) & fieldList & Localization.ResourceStrings.GetString(199802)

      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      ' read the update command from the stored string
      fieldList = Localization.ResourceStrings.GetString(129686)
      fieldList = fieldList + Localization.ResourceStrings.GetString(129368)
      sql = Localization.ResourceStrings.GetString(200410) & fieldList & Localization.ResourceStrings.GetString(199802)

      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

   End Sub
   ''' <summary>
   ''' Runs one statement made of resource 200830, the value from resource 200516 and the closing
   ''' resource 199802. Step 156 calls it before AddSettingForStep156 and saves 157 whether or not
   ''' this statement succeeds, because the result is thrown away.
   ''' </summary>
   Private Sub ResetCreationDates()
      ' This app was created in December 1998.
      ' So it can't be written until sometime in the future.
      ' This function resets this incorrect data field
      Dim fieldValue As String = Localization.ResourceStrings.GetString(200516)


      Dim sql As String = Localization.ResourceStrings.GetString(200830) & fieldValue & Localization.ResourceStrings.GetString(199802)

      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

   End Sub
   ''' <summary>
   ''' Sends four statements of one shape: resource 201224, a field name, resource 199792, a value,
   ''' and resource 199802, with each name and value taken from its own resource. The layout matches
   ''' InsertFieldValue except for the opening text, which is resource 201224 here and resource
   ''' 199688 there. Results are ignored, and step 184 saves 185 after it regardless.
   ''' </summary>
   Private Sub UpdateFeeScheduleValues()
      Dim fieldValue As String = Localization.ResourceStrings.GetString(200942)
      Dim fieldName As String = Localization.ResourceStrings.GetString(201196)
      Dim sql As String = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldValue = Localization.ResourceStrings.GetString(201324)
      fieldName = Localization.ResourceStrings.GetString(201624)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldValue = Localization.ResourceStrings.GetString(201660)
      fieldName = Localization.ResourceStrings.GetString(202008)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldValue = Localization.ResourceStrings.GetString(202056)
      fieldName = Localization.ResourceStrings.GetString(202372)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

   End Sub
   ''' <summary>
   ''' Uses the same statement layout as UpdateFeeScheduleValues, opening with resource 201224, for
   ''' ten name and value pairs in order. Every result is discarded, so one rejected pair does not
   ''' keep the later ones from running, and step 185 saves 186 after it in all cases.
   ''' </summary>
   Private Sub AddFrequencySettings()
      Dim fieldValue As String = ""
      Dim fieldName As String = ""

      fieldName = Localization.ResourceStrings.GetString(202416)
      fieldValue = Localization.ResourceStrings.GetString(202460)
      ' The pieces are joined with nothing added between them, so each resource must carry any
      ' delimiter the statement needs. For a name N and a value V, the text is resource 201224, N,
      ' resource 199792, V and resource 199802 run together.
      Dim sql As String = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldName = Localization.ResourceStrings.GetString(202734)
      fieldValue = Localization.ResourceStrings.GetString(202774)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldName = Localization.ResourceStrings.GetString(203032)
      fieldValue = Localization.ResourceStrings.GetString(203064)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldName = Localization.ResourceStrings.GetString(203368)
      fieldValue = Localization.ResourceStrings.GetString(203412)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldName = Localization.ResourceStrings.GetString(203726)
      fieldValue = Localization.ResourceStrings.GetString(203780)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldName = Localization.ResourceStrings.GetString(204104)
      fieldValue = Localization.ResourceStrings.GetString(204140)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldName = Localization.ResourceStrings.GetString(204458)
      fieldValue = Localization.ResourceStrings.GetString(204494)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldName = Localization.ResourceStrings.GetString(204820)
      fieldValue = Localization.ResourceStrings.GetString(204852)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldName = Localization.ResourceStrings.GetString(205142)
      fieldValue = Localization.ResourceStrings.GetString(205176)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      fieldName = Localization.ResourceStrings.GetString(205480)
      fieldValue = Localization.ResourceStrings.GetString(205522)
      sql = Localization.ResourceStrings.GetString(201224) & fieldName & Localization.ResourceStrings.GetString(199792) & fieldValue & Localization.ResourceStrings.GetString(199802)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

   End Sub
   ''' <summary>
   ''' Adds six settings through InsertFieldValue, one for each name resource. Each value is
   ''' assembled from resource fragments: it starts with resource 205858, uses resource 16418 as the
   ''' separator between segments, and ends with resources 206164 and 206196 plus a closing
   ''' fragment. Step 23 calls it after its own statements and saves 24 whatever InsertFieldValue
   ''' achieved, since no result comes back.
   ''' </summary>
   Private Sub AddDepositSettings()
      Dim fieldName As String = ""
      Dim fieldValue As String = ""

      ' Field 1
      fieldName = Localization.ResourceStrings.GetString(205804)
      ' The value is reset to resource 205858 at the start of every field, so nothing carries over
      ' from the field before. A new field added without this reset would start with the previous
      ' value.
      fieldValue = Localization.ResourceStrings.GetString(205858)
      ' Resource 16418 sits between segments. This first value has four separators and five
      ' segments, the last of which is the shared ending.
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(205912)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206100)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206126)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206164)
      ' Resources 206164 and 206196 end every value in this method. The closing fragment after
      ' them is resource 206234 for every field except the second.
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206196)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206234)
      InsertFieldValue(fieldName, fieldValue)

      fieldName = Localization.ResourceStrings.GetString(206310)
      ' In the second field, the middle segment is three fragments joined without a separator
      ' (206352, 206476 and 206620). Its ending also continues past 206196 with four more
      ' fragments instead of resource 206234.
      fieldValue = Localization.ResourceStrings.GetString(205858)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206352)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206476)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206620)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206768)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206814)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206164)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206196)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206874)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206946)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207076)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207162)
      InsertFieldValue(fieldName, fieldValue)

      fieldName = Localization.ResourceStrings.GetString(207202)
      ' Fields three to six share one skeleton: resource 205858; a segment of two leading
      ' fragments plus resource 207454; segments 206768 and 206814; then the common ending. Only
      ' the two leading fragments differ between fields, for example 207256 with 207358 here and
      ' 207256 with 207528 in the next field.
      fieldValue = Localization.ResourceStrings.GetString(205858)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207256)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207358)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207454)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206768)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206814)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206164)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206196)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206234)
      InsertFieldValue(fieldName, fieldValue)

      fieldName = Localization.ResourceStrings.GetString(207508)
      fieldValue = Localization.ResourceStrings.GetString(205858)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207256)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207528)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207454)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206768)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206814)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206164)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206196)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206234)
      InsertFieldValue(fieldName, fieldValue)

      fieldName = Localization.ResourceStrings.GetString(207614)
      fieldValue = Localization.ResourceStrings.GetString(205858)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207638)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207742)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207454)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206768)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206814)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206164)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206196)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206234)
      InsertFieldValue(fieldName, fieldValue)

      fieldName = Localization.ResourceStrings.GetString(207820)
      fieldValue = Localization.ResourceStrings.GetString(205858)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207868)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207968)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207454)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206768)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206814)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206164)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206196)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206234)
      InsertFieldValue(fieldName, fieldValue)
   End Sub
   ''' <summary>
   ''' Writes one setting through InsertFieldValue. The value follows the AddDepositSettings layout
   ''' with four segments: resource 205858; a segment of 208158, 208278 and 207454; a segment of
   ''' 208382; then the common ending. Step 106 saves 107 after it unconditionally.
   ''' </summary>
   Private Sub AddSettingForStep106()
      Dim fieldName As String = ""
      Dim fieldValue As String = ""

      ' Field 1
      fieldName = Localization.ResourceStrings.GetString(208070)
      fieldValue = Localization.ResourceStrings.GetString(205858)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(208158)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(208278)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(207454)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(208382)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206164)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206196)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206234)
      InsertFieldValue(fieldName, fieldValue)
   End Sub
   ''' <summary>
   ''' Works like AddSettingForStep106, but uses name resource 208406, and its second segment is
   ''' only 208482 and 208562, without 207454. Step 156 calls it after ResetCreationDates, and
   ''' nothing checks whether either of them wrote anything before 157 is saved.
   ''' </summary>
   Private Sub AddSettingForStep156()
      Dim fieldName As String = ""
      Dim fieldValue As String = ""

      ' Field 1
      fieldName = Localization.ResourceStrings.GetString(208406)
      fieldValue = Localization.ResourceStrings.GetString(205858)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(208482)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(208562)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(208382)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(16418)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206164)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206196)
      fieldValue = fieldValue & Localization.ResourceStrings.GetString(206234)
      InsertFieldValue(fieldName, fieldValue)

   End Sub
   ''' <summary>
   ''' Gives each transaction line the client id read from its transaction row. Lines are loaded
   ''' through an adapter, but each new value goes out as one statement per line, not through
   ''' adapter.Update, so the assignment to lineRow itself stays in memory. Each line costs one
   ''' query and one command, so run time grows with the number of lines.
   ''' </summary>
   Private Sub ResetTransactionLineClientIds()
      ' The Txn table has a client_id field, which is basically a copy of the
      '   client_id field in the Client table, based on a match of the ClientName fields
      '   to eilimate haveing to access the client file until it's needed.
      ' The problem with this is the the client_id link between Txn and Client is no longer reliable because
      '   someones changed the ClientName field is the Client table.
      ' This procession will reset the client_id field of the Txn table to the correct value
      '   for ALL records of the Txn table based on the current value of the ClientName field.

      Dim lineData As New SolvaRex.SolvaRexDataSet()
      Dim adapter As OleDbDataAdapter
      Dim builder As OleDbCommandBuilder
      Dim scratchData As SolvaRex.SolvaRexDataSet
      Dim txnData As SolvaRex.SolvaRexDataSet
      Dim sql As String

      ' Get the client_id field from the Client table linked to the passed cliene_id
      '   the the client_id in the Transaction table
      sql = Localization.ResourceStrings.GetString(208606)
      ' This adapter is only used for the Fill below. Changes leave through TryExecuteCommand,
      ' never through an Update on this adapter.
      adapter = New System.Data.OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
      builder = New System.Data.OleDb.OleDbCommandBuilder(adapter)
      scratchData = New SolvaRex.SolvaRexDataSet()
      txnData = New SolvaRex.SolvaRexDataSet()

      ' The loop reads lineData.TxnLine, so the table name from resource 92980 must match that
      ' typed table. Otherwise no line is visited, and step 131 still saves its version.
      adapter.Fill(lineData, Localization.ResourceStrings.GetString(92980))

      For Each lineRow As SolvaRex.SolvaRexDataSet.TransactionLineRow In lineData.TxnLine.Rows

         ' TxnId is numeric and is concatenated straight onto resource 208702. A line belonging to
         ' transaction 57 queries with the digits 57 at the end.
         sql = Localization.ResourceStrings.GetString(208702) & lineRow.TxnId
         ' A new data set comes back for every line and replaces the previous one, so a result
         ' from an earlier line's lookup cannot carry into this one.
         txnData = DataAccess.DatabaseHelper.FillPbDataSet(sql, Localization.ResourceStrings.GetString(91586))

         If txnData.Txn.Rows.Count > 0 Then
            ' The column name comes from resource 179762, and the value is converted with CInt. A
            ' DBNull there makes CInt throw InvalidCastException, which neither this method nor
            ' RunMigrationStep catches.
            lineRow.Client_ID = CInt(txnData.Txn.Rows(0).Item(Localization.ResourceStrings.GetString(179762)))
         Else
            lineRow.Client_ID = 0
         End If

         ' The statement is keyed by TxnId, not by a line id, so a transaction with three lines
         ' receives the same statement three times. Resources 208794 and 208856 are the same pair
         ' that ResetTransactionClientIds uses when it walks the transaction rows.
         DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(208794) & CStr(lineRow.Client_ID) & Localization.ResourceStrings.GetString(208856) & CStr(lineRow.TxnId))

      Next

   End Sub
   ''' <summary>
   ''' Walks two tables in turn and issues one statement for every row, carrying that row's
   ''' Client_ID and TxnID. Transaction rows are handled first, then token rows. Step 130 calls it
   ''' after two statements of its own, and step 131 then runs ResetTransactionLineClientIds.
   ''' </summary>
   Private Sub ResetTransactionClientIds()
      ' This is an unadvertised function in the product relating to a problem in a 
      ' central shop to which I was asked to provide support.
      ' It was agrivated by the Unique programming
      Dim adapter As OleDbDataAdapter
      Dim builder As OleDbCommandBuilder
      Dim scratchData As SolvaRex.SolvaRexDataSet
      Dim txnData As SolvaRex.SolvaRexDataSet
      Dim sql As String
      Dim tokenRow As SolvaRex.SolvaRexDataSet.TokensRow
      Dim txnRow As SolvaRex.SolvaRexDataSet.TxnRow

      txnData = New SolvaRex.SolvaRexDataSet()
      sql = Localization.ResourceStrings.GetString(208886)
      adapter = New System.Data.OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
      builder = New System.Data.OleDb.OleDbCommandBuilder(adapter)
      scratchData = New SolvaRex.SolvaRexDataSet()
      ' The loop reads txnData.Txn, so the table name from resource 41966 has to map to that typed
      ' table.
      adapter.Fill(txnData, Localization.ResourceStrings.GetString(41966))
      For Each txnRow In txnData.Txn.Rows
         ' The statement is resource 208794, the row's Client_ID, resource 208856 and the TxnID.
         ' For Client_ID 8 and TxnID 301, 8 sits between the two resources and 301 follows the
         ' second. A failing row is ignored, and the loop goes on.
         DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(208794) & CStr(txnRow.Client_ID) & Localization.ResourceStrings.GetString(208856) & CStr(txnRow.TxnID))
      Next

      ' The adapter and builder variables are rebuilt for a second select; the earlier ones are
      ' simply replaced.
      sql = Localization.ResourceStrings.GetString(208954)
      adapter = New System.Data.OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
      builder = New System.Data.OleDb.OleDbCommandBuilder(adapter)
      scratchData = New SolvaRex.SolvaRexDataSet()
      ' This Fill adds to the same txnData, so the transaction rows loaded above stay in it. Only
      ' txnData.Tokens is read next, so those rows play no further part.
      adapter.Fill(txnData, Localization.ResourceStrings.GetString(209022))
      For Each tokenRow In txnData.Tokens.Rows
         ' Token rows open with resource 209032 but keep resource 208856 before the TxnID, giving
         ' the same layout as the transaction statement with a different opening text.
         DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(209032) & CStr(tokenRow.Client_ID) & Localization.ResourceStrings.GetString(208856) & CStr(tokenRow.TxnID))
      Next
   End Sub
   ''' <summary>
   ''' Sets Vendor_ID on retail rows. Each row's Vendor text is matched, through a DataTable.Select
   ''' filter, against the vendor rows the caller passes in. The changed rows are then written back
   ''' through the adapter's generated commands. CopyVendorsFromSettings passes a vendor table it
   ''' has just refilled.
   ''' </summary>
   Private Sub LinkRetailVendors(ByVal vendorData As SolvaRex.SolvaRexDataSet)
      Try
         Dim retailData As SolvaRex.SolvaRexDataSet
         Dim adapter As OleDbDataAdapter

         Dim sql As String
         Dim scratchData As SolvaRex.SolvaRexDataSet
         scratchData = New SolvaRex.SolvaRexDataSet()
         sql = Localization.ResourceStrings.GetString(209094)

         adapter = New System.Data.OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
         Dim builder As New System.Data.OleDb.OleDbCommandBuilder(adapter)

         retailData = New SolvaRex.SolvaRexDataSet()
         ' Retail rows come through this adapter so that Update at the end can send back the
         ' Vendor and Vendor_ID changes made in the loop. The builder above generates those
         ' commands when Update runs.
         adapter.Fill(retailData, Localization.ResourceStrings.GetString(38604))
         Dim vendorRows() As SolvaRex.SolvaRexDataSet.VendorRow

         For Each retailRow As SolvaRex.SolvaRexDataSet.RetailRow In retailData.Retail.Rows
            ' A null Vendor is replaced by an empty string so that Trim can be called on it. The
            ' assignment also marks the row modified, so Update writes the empty string back in
            ' place of the null.
            If retailRow.IsVendorNull() Then retailRow.Vendor = ""
            ' Blank and all-space vendors are skipped, and their Vendor_ID stays as loaded.
            If retailRow.Vendor.Trim.Length > 0 Then

               ' get the corresponding vendor name from the main vendor record
               vendorRows = vendorData.Vendor.Select(Localization.ResourceStrings.GetString(209140) & retailRow.Vendor.Replace(Localization.ResourceStrings.GetString(26240), Localization.ResourceStrings.GetString(27406)) & Localization.ResourceStrings.GetString(26240))
               ' With no match, the row keeps its current Vendor_ID. With several matches, for
               ' example when the same name was added twice, the first row that Select returns
               ' supplies the id.
               If vendorRows.Length > 0 Then
                  retailRow.Vendor_ID = vendorRows(0).Vendor_ID
               End If

            End If

         Next

         ' One Update sends every changed row. An exception from the fill, a filter or this Update
         ' falls into the empty Catch below, and the caller gets no sign of it. Rows already sent
         ' before a failing one stay written.
         adapter.Update(retailData.Retail)

      Catch ex As Exception
      End Try
   End Sub


   ''' <summary>
   ''' Reformats the three phone columns of every client row with
   ''' Utilities.AppointmentUtilities.FormatPhoneNumber and writes the rows back through the
   ''' adapter. Every exception is swallowed, and step 105 saves 106 after it regardless, so a
   ''' failure here is never retried through the step sequence.
   ''' </summary>
   Private Sub CleanUpPhoneNumbers()
      Try
         Dim clientData As SolvaRex.SolvaRexDataSet
         Dim adapter As OleDbDataAdapter


         Dim sql As String

         Dim scratchData As SolvaRex.SolvaRexDataSet

         ' a routine to clean up the phone numbers in the Client table

         clientData = New SolvaRex.SolvaRexDataSet()
         sql = Localization.ResourceStrings.GetString(209156)

         adapter = New System.Data.OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
         Dim builder As New System.Data.OleDb.OleDbCommandBuilder(adapter)
         scratchData = New SolvaRex.SolvaRexDataSet()
         ' Fill targets the table name from resource 782, which must be the typed Client table the
         ' loop reads.
         adapter.Fill(clientData, Localization.ResourceStrings.GetString(782))

         Dim clientRow As SolvaRex.SolvaRexDataSet.ClientRow

         For Each clientRow In clientData.Client.Rows

            ' Null phone columns stay null; only non-null values go to the formatter. Each of the
            ' three columns is handled on its own, so a client with only Phone2 set has just that
            ' one reformatted.
            If clientRow.IsPhone1Null() = False Then clientRow.Phone1 = Utilities.AppointmentUtilities.FormatPhoneNumber(clientRow.Phone1)
            If clientRow.IsPhone2Null() = False Then clientRow.Phone2 = Utilities.AppointmentUtilities.FormatPhoneNumber(clientRow.Phone2)
            If clientRow.IsPhone3Null() = False Then clientRow.Phone3 = Utilities.AppointmentUtilities.FormatPhoneNumber(clientRow.Phone3)
         Next

         ' All client rows go back in one Update. If it throws part-way, rows already written keep
         ' their new numbers and the rest keep their old ones.
         adapter.Update(clientData.Client)

      Catch ex As Exception
         ' Just move on
      End Try
   End Sub

   ''' <summary>
   ''' Copies the single PrinterPrefs row from the database into My.MySettings. Before copying, it
   ''' fills nulls with defaults and hands any logo file to SaveImageToDatabase. After copying, it
   ''' writes the row back and saves the settings. Step 119 calls it after one statement of its own.
   ''' </summary>
   Public Sub ApplyPrinterPrefs()
      ' move the printer preferences info from the settings file to the database
      '   for connection to the main Unique program as well as UGiftSettings
      ' This would ordinarilly best done by modifying the VersionControl table
      '   to change the version date of the first entry, thereby triggering
      '   the consolidated square merge which would execute that preferences update.
      ' However, the version control table cannot be updated when DebugMode (UnEncrypted
      '   database) is being used.

      Dim builder As OleDbCommandBuilder
      Dim adapter As OleDbDataAdapter
      Dim prefsData As SolvaRex.SolvaRexDataSet

      Dim sql As String = Localization.ResourceStrings.GetString(209202)
      adapter = New System.Data.OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)

      prefsData = New SolvaRex.SolvaRexDataSet

      ' Fill reads into the table named by resource 209284, which the code then reads as
      ' PrinterPrefs. The builder is attached only after Fill, which is enough because it
      ' generates commands when Update runs.
      adapter.Fill(prefsData, Localization.ResourceStrings.GetString(209284))
      ' Create the insert/update command automatically
      builder = New System.Data.OleDb.OleDbCommandBuilder(adapter)

      ' With no row, nothing is copied and the settings keep their current values. Any rows after
      ' the first are ignored.
      If prefsData.PrinterPrefs.Rows.Count > 0 Then
         ' There should just be one row in the printerPrefs table.

         Dim prefs As SolvaRex.SolvaRexDataSet.PrinterPrefsRow = prefsData.PrinterPrefs.Rows(0)

         ' A null LogoFile becomes an empty string so that Trim can be called on it. That empty
         ' value is also what Update later writes back for the column.
         If prefs.IsLogoFileNull() Then prefs.LogoFile = ""
         If prefs.LogoFile.Trim.Length > 0 Then
            Try
               ' SaveImageToDatabase receives the logo path. When it returns normally, LogoFile is
               ' replaced with the fixed text from resource 209312, so the row no longer names the
               ' original file.
               Utilities.AppointmentUtilities.SaveImageToDatabase(prefs.LogoFile)
               prefs.LogoFile = Localization.ResourceStrings.GetString(209312)
            Catch ex As Exception
               ' If saving the image throws, logo printing is switched off and the path is
               ' cleared. The remaining preferences are still copied.
               prefs.PrintLogo = False
               prefs.LogoFile = ""
            End Try
         End If

         ' Each null column gets a default so that the typed properties read below return a value.
         ' These defaults are also written back by Update. Booleans default to False and text
         ' defaults to an empty string.
         If prefs.IsHasPrinterNull() Then prefs.HasPrinter = False
         If prefs.IsPrinterNameNull() Then prefs.PrinterName = ""
         If prefs.IsAutoPrintNull() Then prefs.AutoPrint = False
         If prefs.IsComPortNull() Then prefs.ComPort = ""
         ' Copies is the only numeric column, and its default is 1.
         If prefs.IsCopiesNull() Then prefs.Copies = 1
         If prefs.IsForcePageNull() Then prefs.ForcePage = False
         If prefs.IsHasCashDrawerNull() Then prefs.HasCashDrawer = False
         If prefs.IsHasSerialCashNull() Then prefs.HasSerialCash = False
         If prefs.IsSequenceNull() Then prefs.Sequence = ""
         If prefs.IsPOS58Null() Then prefs.POS58 = False
         If prefs.IsPOS582Null() Then prefs.POS582 = False
         ' PrintLogo is only defaulted when it is null, so a False set by the logo failure above
         ' is kept.
         If prefs.IsPrintLogoNull() Then prefs.PrintLogo = False

         ' These twelve assignments carry the row into the application settings. LogoFile has no
         ' counterpart there and stays only in the row.
         My.MySettings.Default.Pos58 = prefs.POS58
         My.MySettings.Default.Pos582 = prefs.POS582
         My.MySettings.Default.HasPrinter = prefs.HasPrinter
         My.MySettings.Default.PrinterName = prefs.PrinterName
         My.MySettings.Default.AutoPrint = prefs.AutoPrint
         My.MySettings.Default.ComPort = prefs.ComPort
         My.MySettings.Default.Copies = prefs.Copies
         My.MySettings.Default.ForcePage = prefs.ForcePage
         My.MySettings.Default.HasCashDrawer = prefs.HasCashDrawer
         My.MySettings.Default.HasSerialCash = prefs.HasSerialCash
         My.MySettings.Default.Sequence = prefs.Sequence
         My.MySettings.Default.PrintLogo = prefs.PrintLogo
         ' The row goes back to the database before the settings are saved. If this Update throws,
         ' the exception leaves the method with the settings file unsaved, since no Try surrounds
         ' it.
         adapter.Update(prefsData.PrinterPrefs)
         ' Save writes the in-memory settings to storage, and Reload then reads them back, so the
         ' values in use afterwards are the ones that were saved.
         My.MySettings.Default.Save()
         My.MySettings.Default.Reload()

      End If
   End Sub
   ''' <summary>
   ''' Creates a database vendor row for every named vendor held in the settings. It then calls
   ''' LinkRetailVendors with a fresh copy of the vendor table so that retail rows can receive their
   ''' Vendor_ID. Everything sits in one Try with an empty Catch, so any failure stops the method
   ''' silently and step 38 still saves 39.
   ''' </summary>
   Private Sub CopyVendorsFromSettings()
      ' copy vendor info from the settings file to the database
      Dim newVendor As SolvaRex.SolvaRexDataSet.VendorRow
      Dim adapter As OleDbDataAdapter
      Dim builder As OleDbCommandBuilder

      Try
         Dim settingsData As New SolvaRex.SolvaRexDataSet()
         ' Vendors from Utilities.AppointmentUtilities.LoadVendors are cast to DataTable and
         ' merged in. Merge matches tables by name, so the rows reach settingsData.Vendor only if
         ' the returned table has that name; otherwise the loop below finds no rows.
         settingsData.Merge(CType(Utilities.AppointmentUtilities.LoadVendors(), DataTable))
         Dim sql As String
         sql = Localization.ResourceStrings.GetString(209342)
         adapter = New System.Data.OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)
         builder = New System.Data.OleDb.OleDbCommandBuilder(adapter)

         Dim vendorData As SolvaRex.SolvaRexDataSet
         vendorData = New SolvaRex.SolvaRexDataSet

         ' The existing vendor rows are loaded so that new rows can be added to the same table and
         ' inserted by Update.
         adapter.Fill(vendorData, Localization.ResourceStrings.GetString(61488))

         For Each settingsVendor As SolvaRex.SolvaRexDataSet.VendorRow In settingsData.Vendor.Rows
            ' Vendors with a null or all-space name are skipped. A name is not compared with the
            ' rows already loaded, so a vendor already in the database gets another row, and a
            ' name listed twice in the settings adds two.
            If settingsVendor.IsNameNull() = False Then
               If settingsVendor.Name.Trim.Length > 0 Then
                  ' Only Name and Address are set. The name is copied untrimmed, and Address gets
                  ' an empty string rather than staying null.
                  newVendor = vendorData.Vendor.NewVendorRow()
                  newVendor.Name = settingsVendor.Name
                  newVendor.Address = System.String.Empty
                  vendorData.Vendor.AddVendorRow(newVendor)
               End If
            End If
         Next

         ' now that all the vendors from the settings file have been
         '   written to the database, copy the database updates to 
         '   the vendor ID fields to the Retail table
         adapter.Update(vendorData.Vendor)

         ' After Update has inserted the new rows, a new data set is filled. LinkRetailVendors
         ' then sees Vendor_ID values as the database stores them, including those of the rows
         ' just inserted.
         vendorData = New SolvaRex.SolvaRexDataSet
         adapter.Fill(vendorData, Localization.ResourceStrings.GetString(61488))
         ' LinkRetailVendors has its own Try, so its failures never reach this method's Catch.
         LinkRetailVendors(vendorData)

      Catch ex As Exception
         ' Just move on
      End Try
   End Sub
   ''' <summary>
   ''' Runs twenty-eight statements in order without checking any of them. It then records 83 and
   ''' returns version + 1 only if that save worked. Because no statement result is looked at, 83 is
   ''' stored even when some statements failed. Step 82 adopts the returned value as its version, so
   ''' returning the argument unchanged is how a failed save shows.
   ''' </summary>
   Private Function AddSignatureAndFeeFields(ByVal version As Integer) As Integer

      Dim sql As String

      ' add signature fields to table gift receipt
      sql = Localization.ResourceStrings.GetString(209388)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(209488)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(209596)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(209700)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(209808)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(209912)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(210020)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(210124)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(210232)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(210336)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(210444)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(210548)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(210656)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      sql = Localization.ResourceStrings.GetString(210760)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      ' add additional fee fields to Fees table
      sql = Localization.ResourceStrings.GetString(210868)
      ' The fee statements follow the first group with no gate between them, so an error in the
      ' first group does not stop this one.
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(210972)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(211080)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(211184)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(211292)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(211396)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(211504)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(211608)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      ' These last six pass the resource text straight to TryExecuteCommand instead of going
      ' through sql; they behave the same way.
      DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(211708))

      DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(211836))

      DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(212058))

      DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(212194))

      DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(212330))
      DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(212466))

      If SaveSystemValues(83) Then version += 1
      Return version

   End Function
   ''' <summary>
   ''' Gives every gift certificate that has no expiry date one set a year after its creation date,
   ''' through one statement per certificate. Rows that already have an expiry date are not touched.
   ''' </summary>
   Private Sub SetGiftCertExpiration()
      Dim certData As SolvaRex.SolvaRexDataSet
      ' The loop reads certData.GiftCerts, so the table name from resource 159612 must be that
      ' typed table's name.
      certData = DataAccess.DatabaseHelper.FillPbDataSet(Localization.ResourceStrings.GetString(212602), Localization.ResourceStrings.GetString(159612))

      Dim certRow As SolvaRex.SolvaRexDataSet.GiftCertsRow
      For Each certRow In certData.GiftCerts.Rows
         If certRow.IsExpireDateNull() Then
            ' AddYears keeps the month and day where it can. A certificate created on 10 June gets
            ' 10 June of the next year, while one created on 29 February gets 28 February. The
            ' date is then formatted with the pattern from resource 24666 before it is spliced
            ' into the statement.
            Dim expireDate As String = Format(certRow.CreateDate.AddYears(1), Localization.ResourceStrings.GetString(24666))
            ' The statement is resource 212652, the formatted date, resource 212730 and CertID.
            ' Results are ignored row by row, and step 114 saves 115 after the loop regardless.
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(212652) & expireDate & Localization.ResourceStrings.GetString(212730) & certRow.CertID)
         End If
      Next
   End Sub
   ''' <summary>
   ''' Rebuilds the client-type list from the types clients actually carry, then points each client
   ''' at a matching type row. It works in passes: two preparatory statements, one statement per
   ''' client to add its type, a reload of clients and types, and one statement per client that
   ''' found a match. The order matters, because the type table read for the last pass must already
   ''' include what the second pass added.
   ''' </summary>
   Private Sub RebuildClientTypes()

      Dim typeData As SolvaRex.SolvaRexDataSet
      Dim clientRow As SolvaRex.SolvaRexDataSet.ClientRow
      Dim typeRows() As SolvaRex.SolvaRexDataSet.ClientTypeRow
      Dim clientData As SolvaRex.SolvaRexDataSet
      Dim sql As String

      sql = Localization.ResourceStrings.GetString(212764)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(212864)
      ' Both preparatory statements run unchecked, so the later passes go ahead even if one of
      ' them failed.
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)

      ' Resource 782 is again the name of the typed Client table.
      clientData = DataAccess.DatabaseHelper.FillPbDataSet(Localization.ResourceStrings.GetString(213002), Localization.ResourceStrings.GetString(782))

      For Each clientRow In clientData.Client.Rows
         If Not clientRow.IsClientTypeNull() AndAlso clientRow.ClientType.Trim.Length > 0 Then
            ' One statement is sent per client with a non-blank type: resource 213082, the
            ' untrimmed type with the 26240-to-27406 substitution, then resource 61330. Ten
            ' clients sharing a type send ten statements for it, and all results are ignored.
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(213082) & clientRow.ClientType.Replace(Localization.ResourceStrings.GetString(26240), Localization.ResourceStrings.GetString(27406)) & Localization.ResourceStrings.GetString(61330))
         End If
      Next

      ' Clients are loaded again with a different select, resource 213166, instead of reusing the
      ' first result.
      clientData = DataAccess.DatabaseHelper.FillPbDataSet(Localization.ResourceStrings.GetString(213166), Localization.ResourceStrings.GetString(782))

      ' The type table is read once, after the insert pass, and is not refreshed during the
      ' matching loop below.
      typeData = DataAccess.DatabaseHelper.FillPbDataSet(Localization.ResourceStrings.GetString(64038), Localization.ResourceStrings.GetString(37958))

      For Each clientRow In clientData.Client.Rows
         If Not clientRow.IsClientTypeNull() AndAlso clientRow.ClientType.Trim.Length > 0 Then

            ' check if there is a client_type record for this client

            typeRows = typeData.ClientType.Select(Localization.ResourceStrings.GetString(209140) & clientRow.ClientType.Trim.Replace(Localization.ResourceStrings.GetString(26240), Localization.ResourceStrings.GetString(27406)) & Localization.ResourceStrings.GetString(26240))
            ' get corresponding one in the valid client_types table.
            If typeRows.Length > 0 Then
               ' The statement is resource 213248, the matching type row's column named by
               ' resource 35614 converted with CStr, resource 213316 and Client_ID. Only the first
               ' match is used, and clients without a match are left alone. The lookup filter
               ' trims the client's type, while the insert pass above used it untrimmed.
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(213248) & CStr(typeRows(0)(Localization.ResourceStrings.GetString(35614))) & Localization.ResourceStrings.GetString(213316) & clientRow.Client_ID)
            End If

         End If
      Next

   End Sub
   ''' <summary>
   ''' Runs four statements unchecked, then records 82. It returns version + 1 only if that save
   ''' succeeded.
   ''' </summary>
   Private Function RunStep81Updates(ByVal version As Integer) As Integer
      Dim sql As String = Localization.ResourceStrings.GetString(213354)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(213456)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      sql = Localization.ResourceStrings.GetString(213676)
      DataAccess.DatabaseHelper.TryExecuteCommand(sql)
      DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(213918))
      If SaveSystemValues(82) Then version += 1
      Return version
   End Function

   ''' <summary>
   ''' Runs exactly one upgrade step, chosen by version, and returns the next number when that
   ''' step's save succeeds. Many steps share one shape: a first statement whose success gates the
   ''' rest, further statements whose results are ignored, then SaveSystemValues with the case label
   ''' plus one. Other steps have no gate or hand the work to a helper. Every case saves its label
   ''' plus one, and a new step keeps that rule.
   ''' </summary>
   Public Function RunMigrationStep(ByVal version As Integer, ByVal connection As System.Data.OleDb.OleDbConnection) As Integer
      Dim sql As String
      ' startVersion is what the final check compares against to tell whether this call advanced.
      Dim startVersion As Integer = version
      ' The connection argument is only stored in the module field. The statements below still go
      ' through DataAccess.DatabaseHelper, and the helpers' adapters use
      ' Session.AppState.SecondaryConnection.
      migrationConnection = connection
      sql = ""

      ' version is passed ByVal, so each += 1 below changes only this local copy; the caller sees
      ' the change only through the return value.
      Select Case version
         ' Step 1 needs two statements to succeed in turn before it saves 2. If the second fails,
         ' the first has already run and runs again the next time step 1 is attempted.
         Case 1
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214004)) Then
               If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214096)) Then
                  If SaveSystemValues(2) Then version += 1
               End If
            End If
         Case 2
            ' Here the first and third statements gate the step, while the second and fourth run
            ' without their results being checked. A failing second statement does not stop the
            ' save of 3.
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214196)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214286))
               If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214384)) Then
                  DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214476))
                  If SaveSystemValues(3) Then version += 1
               End If
            End If
         Case 3
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214576)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214668))
               If SaveSystemValues(4) Then version += 1
            End If
         Case 4
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214770)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214866))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(214972))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(215258))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(215552))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(215844))
               If SaveSystemValues(5) Then version += 1
            End If
         Case 5
            ' Steps 3 and 5 to 10 use the plainest gated shape: one deciding statement, one or two
            ' followers whose results are ignored, then the save.
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(216132)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(216222))
               If SaveSystemValues(6) Then version += 1
            End If
         Case 6
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(216318)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(216422))
               If SaveSystemValues(7) Then version += 1
            End If
         Case 7
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(216524)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(216638))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(216744))
               If SaveSystemValues(8) Then version += 1
            End If
         Case 8
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(216852)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(216940))
               If SaveSystemValues(9) Then version += 1
            End If
         Case 9
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(217022)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(217118))
               If SaveSystemValues(10) Then version += 1
            End If
         Case 10
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(217204)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(217310))
               If SaveSystemValues(11) Then version += 1
            End If
         Case 11
            ' The first statement of step 11 is two resources joined with nothing between them, so
            ' any space needed at the join has to be inside the resources.
            sql = Localization.ResourceStrings.GetString(217406)
            sql += Localization.ResourceStrings.GetString(217580)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               ' Inside step 11 the second statement is a second gate, and the third runs
               ' unchecked before 12 is saved.
               If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(217660)) Then
                  DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(217752))
                  If SaveSystemValues(12) Then version += 1
               End If
            End If
         Case 12
            sql = Localization.ResourceStrings.GetString(217838)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218040)) Then
                  DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218130))
                  If SaveSystemValues(13) Then version += 1
               End If
            End If
         Case 13
            ' Nine unchecked statements follow this gate. Only the gate's result decides whether
            ' 14 is saved.
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218214)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218318))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218424))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218530))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218630))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218734))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218838))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(218944))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(219044))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(219158))
               If SaveSystemValues(14) Then version += 1
            End If
         Case 14
            ' Step 14 is a single gating statement, and its success alone leads to saving 15.
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(219268)) Then
               If SaveSystemValues(15) Then version += 1
            End If
         Case 15
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(219532)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(219640))
               If SaveSystemValues(16) Then version += 1
            End If
         Case 16
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(219738)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(219844))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(219956))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(220060))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(220170))
               If SaveSystemValues(17) Then version += 1
            End If
         ' Step 17 has no gate. Both statements run, their results are ignored, and 18 is saved
         ' whenever SaveSystemValues succeeds.
         Case 17
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(220344))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(220452))
            If SaveSystemValues(18) Then version += 1
         Case 18
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(220546)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(220648))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(220752))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(220842))
               If SaveSystemValues(19) Then version += 1
            End If
         Case 19
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(220914)) Then
               If SaveSystemValues(20) Then version += 1
            End If
         Case 20
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(221012)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(221126))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(221242))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(221352))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(221462))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(221574))
               If SaveSystemValues(21) Then version += 1
            End If
         Case 21
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(221782)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(221870))
               If SaveSystemValues(22) Then version += 1
            End If
         Case 22
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(221958)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(222066))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(222170))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(222278))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(222394))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(222508))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(222620))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(222730))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(222840))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(222950))
               If SaveSystemValues(23) Then version += 1
            End If
         Case 23
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(223220)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(223334))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(223442))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(223554))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(223656))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(223774))
               ' After five unchecked statements and one more through sql, the step calls
               ' AddDepositSettings. The six settings therefore go in only once this step's gate
               ' has passed, and 24 is saved whatever InsertFieldValue achieved.
               sql = Localization.ResourceStrings.GetString(224022)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               AddDepositSettings()
               If SaveSystemValues(24) Then version += 1
            End If
         Case 24
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(224196)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(224292))
               If SaveSystemValues(25) Then version += 1
            End If
         Case 25
            ' Step 25 chains four gates in the order 224390, 224592, 224888, 224986; statement
            ' 224488 between the first two and 225084 at the end run unchecked. If the third gate
            ' fails, the first two gates' work is done but the stored version stays 25, so all of
            ' it runs again on the next attempt.
            sql = Localization.ResourceStrings.GetString(224390)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(224488)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               sql = Localization.ResourceStrings.GetString(224592)
               If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
                  If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(224888)) Then
                     If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(224986)) Then
                        sql = Localization.ResourceStrings.GetString(225084)
                        DataAccess.DatabaseHelper.TryExecuteCommand(sql)
                        If SaveSystemValues(26) Then version += 1
                     End If
                  End If
               End If
            End If
         Case 26
            ' Step 26 has two gates in turn, then one unchecked statement; 27 is saved only when
            ' both gates pass.
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(225210)) Then
               If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(225300)) Then
                  sql = Localization.ResourceStrings.GetString(225398)
                  DataAccess.DatabaseHelper.TryExecuteCommand(sql)
                  If SaveSystemValues(27) Then version += 1
               End If
            End If
         Case 27
            sql = Localization.ResourceStrings.GetString(225516)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               ' The second statement of step 27 is three resources joined together. Unlike most
               ' second statements, it is a gate itself.
               sql = Localization.ResourceStrings.GetString(225762)
               sql += Localization.ResourceStrings.GetString(225990)
               sql += Localization.ResourceStrings.GetString(226266)
               If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
                  If SaveSystemValues(28) Then version += 1
               End If
            End If
         Case 28
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(226372)) Then
               sql = Localization.ResourceStrings.GetString(226468)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(29) Then version += 1
            End If
         Case 29
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(226558)) Then
               sql = Localization.ResourceStrings.GetString(226650)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               sql = Localization.ResourceStrings.GetString(226736)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(30) Then version += 1
            End If
         Case 30
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(226888)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(226984))
               If SaveSystemValues(31) Then version += 1
            End If
         Case 31
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(227110)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(227206))
               If SaveSystemValues(32) Then version += 1
            End If
         Case 32
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(227298)) Then
               If SaveSystemValues(33) Then version += 1
            End If
         Case 33
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(227588)) Then
               If SaveSystemValues(34) Then version += 1
            End If
         Case 34
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(227866)) Then
               If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(228172)) Then
                  If SaveSystemValues(35) Then version += 1
               End If
            End If
         Case 35
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(228436)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(228534))
               If SaveSystemValues(36) Then version += 1
            End If
         Case 36
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(228626)) Then
               If SaveSystemValues(37) Then version += 1
            End If
         Case 37
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(228706)) Then
               If SaveSystemValues(38) Then version += 1
            End If
         Case 38
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(228784)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(228954))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(229038))
               ' CopyVendorsFromSettings runs after the three statements and swallows its own
               ' errors, so 39 is saved even if no vendor was copied or linked.
               CopyVendorsFromSettings()
               If SaveSystemValues(39) Then version += 1
            End If
         Case 39
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(229130)) Then
               If SaveSystemValues(40) Then version += 1
            End If
         Case 40
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(229222)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(229322))
               If SaveSystemValues(41) Then version += 1
            End If
         Case 41
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(229416)) Then
               If SaveSystemValues(42) Then version += 1
            End If
         Case 42
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(229500)) Then
               If SaveSystemValues(43) Then version += 1
            End If
         Case 43
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(229594)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(229810))
               If SaveSystemValues(44) Then version += 1
            End If
         Case 44
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(229948)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(230036))
               If SaveSystemValues(45) Then version += 1
            End If
         Case 45
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(230118)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(230222))
               If SaveSystemValues(46) Then version += 1
            End If
         Case 46
            ' Step 46 runs no statement at all. It only records 47, and it advances only if that
            ' save works.
            If SaveSystemValues(47) Then version += 1
         Case 47
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(230320)) Then
               If SaveSystemValues(48) Then version += 1
            End If
         Case 48
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(230426)) Then
               If SaveSystemValues(49) Then version += 1
            End If
         Case 49
            sql = Localization.ResourceStrings.GetString(230528)
            ' Step 49 has three gates in a row and nothing unchecked; all three must succeed for
            ' 50 to be saved.
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(230930)
               If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
                  sql = Localization.ResourceStrings.GetString(231330)
                  If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
                     If SaveSystemValues(50) Then version += 1
                  End If
               End If
            End If
         Case 50
            ' From here on the gating text is usually read into sql first. The variable only
            ' carries text into TryExecuteCommand and is overwritten freely, so its earlier
            ' contents never matter.
            sql = Localization.ResourceStrings.GetString(231712)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(51) Then version += 1
            End If
         Case 51
            sql = Localization.ResourceStrings.GetString(231860)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(231958))
               If SaveSystemValues(52) Then version += 1
            End If
         Case 52
            sql = Localization.ResourceStrings.GetString(232050)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(232156))
               If SaveSystemValues(53) Then version += 1
            End If
         Case 53
            sql = Localization.ResourceStrings.GetString(232254)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(232352))
               If SaveSystemValues(54) Then version += 1
            End If
         Case 54
            sql = Localization.ResourceStrings.GetString(232442)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(55) Then version += 1
            End If
         Case 55
            sql = Localization.ResourceStrings.GetString(232544)
            ' Step 55 has one gate followed by fifteen unchecked statements. Some are read into
            ' sql and some are passed straight from the resource lookup; both forms behave the
            ' same.
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(232652))
               sql = Localization.ResourceStrings.GetString(232752)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(232856))
               sql = Localization.ResourceStrings.GetString(232952)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(233048))
               sql = Localization.ResourceStrings.GetString(233142)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(233236))
               sql = Localization.ResourceStrings.GetString(233336)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(233428))
               sql = Localization.ResourceStrings.GetString(233524)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               sql = Localization.ResourceStrings.GetString(233628)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               sql = Localization.ResourceStrings.GetString(233730)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(233822))
               sql = Localization.ResourceStrings.GetString(233974)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(234064))
               If SaveSystemValues(56) Then version += 1
            End If
         Case 56
            sql = Localization.ResourceStrings.GetString(234158)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(234426)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(57) Then version += 1
            End If
         Case 57
            sql = Localization.ResourceStrings.GetString(234780)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(234906)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(58) Then version += 1
            End If
         Case 58
            sql = Localization.ResourceStrings.GetString(235002)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(235092)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               sql = Localization.ResourceStrings.GetString(235396)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(59) Then version += 1
            End If
         Case 59
            sql = Localization.ResourceStrings.GetString(235686)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(60) Then version += 1
            End If
         Case 60
            sql = Localization.ResourceStrings.GetString(235804)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(61) Then version += 1
            End If
         Case 61
            sql = Localization.ResourceStrings.GetString(235930)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(62) Then version += 1
            End If
         Case 62
            sql = Localization.ResourceStrings.GetString(236130)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(236278)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(63) Then version += 1
            End If
         Case 63
            sql = Localization.ResourceStrings.GetString(236384)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(236480)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               sql = Localization.ResourceStrings.GetString(236614)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(64) Then version += 1
            End If
         Case 64
            sql = Localization.ResourceStrings.GetString(236850)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(237020)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(65) Then version += 1
            End If
         Case 65
            sql = Localization.ResourceStrings.GetString(237132)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(237234))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(237332))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(237598))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(237880))
               If SaveSystemValues(66) Then version += 1
            End If
         Case 66
            sql = Localization.ResourceStrings.GetString(238146)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(67) Then version += 1
            End If
         Case 67
            sql = Localization.ResourceStrings.GetString(238418)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(238532))
               If SaveSystemValues(68) Then version += 1
            End If
         Case 68
            sql = Localization.ResourceStrings.GetString(238638)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(69) Then version += 1
            End If
         Case 69
            sql = Localization.ResourceStrings.GetString(238840)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(238958)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(70) Then version += 1
            End If
         Case 70
            sql = Localization.ResourceStrings.GetString(239078)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(71) Then version += 1
            End If
         Case 71
            sql = Localization.ResourceStrings.GetString(239178)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(72) Then version += 1
            End If
         Case 72
            sql = Localization.ResourceStrings.GetString(239448)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(73) Then version += 1
            End If
         Case 73
            sql = Localization.ResourceStrings.GetString(239546)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(74) Then version += 1
            End If
         Case 74
            sql = Localization.ResourceStrings.GetString(239790)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(75) Then version += 1
            End If
         Case 75
            sql = Localization.ResourceStrings.GetString(239892)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(239996))
               If SaveSystemValues(76) Then version += 1
            End If
         Case 76
            sql = Localization.ResourceStrings.GetString(240094)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(77) Then version += 1
            End If
         Case 77
            sql = Localization.ResourceStrings.GetString(240190)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(240288))
               If SaveSystemValues(78) Then version += 1
            End If
         Case 78
            sql = Localization.ResourceStrings.GetString(240378)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(240478))
               If SaveSystemValues(79) Then version += 1
            End If
         Case 79
            sql = Localization.ResourceStrings.GetString(240570)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(240676)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(240780))
               If SaveSystemValues(80) Then version += 1
            End If
         Case 80
            sql = Localization.ResourceStrings.GetString(240942)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(241054))
               If SaveSystemValues(81) Then version += 1
            End If
         Case 81
            ' Step 81 hands the whole step, including the save of 82, to RunStep81Updates and
            ' takes its result as the new version. That helper returns the argument unchanged when
            ' the save fails, which the final check treats as no progress.
            version = RunStep81Updates(version)
         Case 82
            ' Step 82 does the same with AddSignatureAndFeeFields, which is where 83 gets saved.
            version = AddSignatureAndFeeFields(version)
         Case 83
            sql = Localization.ResourceStrings.GetString(241194)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(84) Then version += 1
            End If
         Case 84
            sql = Localization.ResourceStrings.GetString(241446)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(241714)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(241814))
               If SaveSystemValues(85) Then version += 1
            End If
         Case 85
            sql = Localization.ResourceStrings.GetString(241906)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(86) Then version += 1
            End If
         Case 86
            sql = Localization.ResourceStrings.GetString(242140)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(87) Then version += 1
            End If
         Case 87
            sql = Localization.ResourceStrings.GetString(242420)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(242526))
               sql = Localization.ResourceStrings.GetString(242622)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(242726))
               If SaveSystemValues(88) Then version += 1
            End If
         Case 88
            sql = Localization.ResourceStrings.GetString(242826)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(242936)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(243052))
               If SaveSystemValues(89) Then version += 1
            End If
         Case 89
            sql = Localization.ResourceStrings.GetString(243230)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(243440))
               If SaveSystemValues(90) Then version += 1
            End If
         Case 90
            sql = Localization.ResourceStrings.GetString(243610)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(243718))
               If SaveSystemValues(91) Then version += 1
            End If
         Case 91
            sql = Localization.ResourceStrings.GetString(243824)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(243916))
               If SaveSystemValues(92) Then version += 1
            End If
         Case 92
            ' Step 92 passes its gate text directly, and three unchecked statements follow it.
            If DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(244002)) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(244284))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(244408))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(244504))
               If SaveSystemValues(93) Then version += 1
            End If
         Case 93
            sql = Localization.ResourceStrings.GetString(244596)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(94) Then version += 1
            End If
         Case 94
            sql = Localization.ResourceStrings.GetString(244822)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(244916))
               sql = Localization.ResourceStrings.GetString(245020)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               sql = Localization.ResourceStrings.GetString(245282)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               If SaveSystemValues(95) Then version += 1
            End If
         Case 95
            sql = Localization.ResourceStrings.GetString(245532)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(245636))
               If SaveSystemValues(96) Then version += 1
            End If
         Case 96
            sql = Localization.ResourceStrings.GetString(245750)
            ' The result of step 96's statement is ignored, and 97 is saved in any case.
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(97) Then version += 1
         Case 97
            sql = Localization.ResourceStrings.GetString(246048)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(246150))
               If SaveSystemValues(98) Then version += 1
            End If
         Case 98
            sql = Localization.ResourceStrings.GetString(246248)
            ' Step 98 can try the same statement twice, because OrElse only makes the second call
            ' when the first returned False. If the first fails and the retry succeeds, the step
            ' carries on as if the first had worked. If both fail, nothing else runs and 99 is not
            ' saved.
            Dim firstRunOk As Boolean = DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If firstRunOk OrElse DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(246410))
               If SaveSystemValues(99) Then version += 1
            End If
         Case 99
            sql = Localization.ResourceStrings.GetString(246518)
            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(246630))
               If SaveSystemValues(100) Then version += 1
            End If
         Case 100
            sql = Localization.ResourceStrings.GetString(246736)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(246924)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)

               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(247102))
               If SaveSystemValues(101) Then version += 1
            End If
         Case 101
            sql = Localization.ResourceStrings.GetString(247464)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(102) Then version += 1
            End If
         Case 102
            sql = Localization.ResourceStrings.GetString(247918)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(248020))
               If SaveSystemValues(103) Then version += 1
            End If
         Case 103
            sql = Localization.ResourceStrings.GetString(248118)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(104) Then version += 1
            End If
         Case 104
            ' When the application is paused, step 104 skips both of its statements and only saves
            ' 105, so a paused run records 105 without either statement having run.
            If Session.AppState.IsPaused Then
               If SaveSystemValues(105) Then version += 1
            Else

               sql = Localization.ResourceStrings.GetString(248222)
               ' The timestamp is taken from Now before the first statement runs and is formatted
               ' with the pattern in resource 248340. It is only used if that statement succeeds.
               Dim stamp As String = Format(Now, Localization.ResourceStrings.GetString(248340))

               If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
                  ' The second statement is resource 248376, the formatted time and resource
                  ' 248476. Its result is ignored, so 105 is saved once the first statement has
                  ' succeeded.
                  sql = Localization.ResourceStrings.GetString(248376) & stamp & Localization.ResourceStrings.GetString(248476)
                  DataAccess.DatabaseHelper.TryExecuteCommand(sql)

                  If SaveSystemValues(105) Then version += 1
               End If

            End If
         Case 105
            ' CleanUpPhoneNumbers catches its own errors and returns nothing, so step 105 always
            ' goes on to save 106.
            CleanUpPhoneNumbers()
            If SaveSystemValues(106) Then version += 1
         Case 106
            ' InsertFieldValue inside this helper discards its result, so 107 is saved even if the
            ' setting was not written.
            AddSettingForStep106()
            If SaveSystemValues(107) Then version += 1
         Case 107
            sql = Localization.ResourceStrings.GetString(248508)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(108) Then version += 1
            End If
         Case 108
            sql = Localization.ResourceStrings.GetString(248596)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               ' After the gate, step 108 runs twenty-four statements without checking any of
               ' them, including the two at the end, so once the first statement succeeds nothing
               ' can stop the save of 109 except SaveSystemValues itself.
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(248748))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(248880))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(249048))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(249204))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(249384))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(249546))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(249714))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(249884))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(250058))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(250230))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(250398))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(250564))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(250740))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(250898))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(251074))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(251248))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(251426))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(251592))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(251750))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(251942))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(252104))
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(252192))

               sql = Localization.ResourceStrings.GetString(252286)
               DataAccess.DatabaseHelper.TryExecuteCommand(sql)
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(252438))
               If SaveSystemValues(109) Then version += 1
            End If
         Case 109
            sql = Localization.ResourceStrings.GetString(252574)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(252678))

               If SaveSystemValues(110) Then version += 1
            End If
         Case 110
            ' Step 110 runs an unchecked statement first and gates on the second. The first
            ' therefore runs on every attempt of this step, including retries after the gate has
            ' failed.
            sql = Localization.ResourceStrings.GetString(252788)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            sql = Localization.ResourceStrings.GetString(253082)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(253272))

               If SaveSystemValues(111) Then version += 1
            End If
         Case 111
            sql = Localization.ResourceStrings.GetString(253448)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(112) Then version += 1
            End If
         Case 112
            ' Step 112 runs its statement unchecked, as do 117, 119, 120 and every step from 122
            ' on. For those steps, only a failing SaveSystemValues or an escaping exception keeps
            ' the version where it is.
            sql = Localization.ResourceStrings.GetString(254388)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(113) Then version += 1
         Case 113
            ' clean up field type table
            RebuildClientTypes()

            ' RebuildClientTypes returns nothing and ignores its statements' results, so 114 is
            ' saved after it unless an exception escapes it; it has no Try of its own.
            If SaveSystemValues(114) Then version += 1
         Case 114
            ' SetGiftCertExpiration has no Try either. An exception inside it ends this call
            ' before 115 is saved.
            SetGiftCertExpiration()

            If SaveSystemValues(115) Then version += 1
         Case 115
            ' Step 115 sends resource 254674, then 254762, then 254674 again, because sql still
            ' holds the first text. It then repeats the pattern with 254854 before and after
            ' 254934. All results are ignored.
            sql = Localization.ResourceStrings.GetString(254674)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(254762))
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            sql = Localization.ResourceStrings.GetString(254854)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(254934))
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            If SaveSystemValues(116) Then version += 1
         Case 116
            sql = Localization.ResourceStrings.GetString(255006)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               If SaveSystemValues(117) Then version += 1
            End If
         Case 117
            sql = Localization.ResourceStrings.GetString(255126)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(118) Then version += 1
         Case 118
            ' Step 118 is one of the few late steps with a gate: 119 is saved only if this first
            ' statement succeeds.
            sql = Localization.ResourceStrings.GetString(255218)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               sql = Localization.ResourceStrings.GetString(255472)

               DataAccess.DatabaseHelper.TryExecuteCommand(sql)

               If SaveSystemValues(119) Then version += 1
            End If
         Case 119
            sql = Localization.ResourceStrings.GetString(255686)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            ' ApplyPrinterPrefs runs after one unchecked statement. A logo failure is caught
            ' inside it, but if its Update throws, the exception leaves this method and 120 is not
            ' saved.
            ApplyPrinterPrefs()

            If SaveSystemValues(120) Then version += 1
         Case 120
            sql = Localization.ResourceStrings.GetString(255790)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            sql = Localization.ResourceStrings.GetString(256046)

            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(121) Then version += 1
         Case 121
            ' Step 121 starts with an unchecked statement; the second statement is the one that
            ' gates the save of 122.
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(256596))

            sql = Localization.ResourceStrings.GetString(256710)

            If DataAccess.DatabaseHelper.TryExecuteCommand(sql) Then
               DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(256820))

               If SaveSystemValues(122) Then version += 1
            End If
         Case 122
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(256928))
            If SaveSystemValues(123) Then version += 1
         Case 123
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(257020))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(257112))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(257214))
            If SaveSystemValues(124) Then version += 1
         Case 124
            sql = Localization.ResourceStrings.GetString(257312)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(257602))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(257696))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(257794))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(257894))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(257988))
            If SaveSystemValues(125) Then version += 1
         Case 125
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(258102))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(258198))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(258290))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(258392))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(258504))
            If SaveSystemValues(126) Then version += 1
         Case 126
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(258610))
            If SaveSystemValues(127) Then version += 1
         Case 127
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(258714))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(258868))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259054))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259154))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259250))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259364))
            If SaveSystemValues(128) Then version += 1
         Case 128
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259470))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259576))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259678))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259770))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259866))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(259976))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(260090))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(260200))
            If SaveSystemValues(129) Then version += 1
         Case 129
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(260314))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(260430))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(260542))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(260654))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(260748))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(260846))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(260940))
            If SaveSystemValues(130) Then version += 1
         Case 130
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(261044))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(261138))
            ' The two statements before ResetTransactionClientIds run unchecked. The helper then
            ' rewrites client ids for transactions and tokens, and step 131 follows with the
            ' transaction lines.
            ResetTransactionClientIds()

            If SaveSystemValues(131) Then version += 1
         Case 131
            ' ResetTransactionLineClientIds has no Try, so a lookup or conversion error inside it
            ' ends this call without saving 132.
            ResetTransactionLineClientIds()

            If SaveSystemValues(132) Then version += 1
         Case 132
            ' UpdateFeeSchedule ignores every result, so 133 is saved after it whatever the
            ' database did.
            UpdateFeeSchedule()
            If SaveSystemValues(133) Then version += 1
         Case 133
            ' Steps 133 to 135 each run one unchecked statement and then save the next number.
            sql = Localization.ResourceStrings.GetString(261232)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(134) Then version += 1
         Case 134
            sql = Localization.ResourceStrings.GetString(261398)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(135) Then version += 1
         Case 135
            sql = Localization.ResourceStrings.GetString(261496)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(136) Then version += 1
         Case 136
            sql = Localization.ResourceStrings.GetString(261592)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            sql = Localization.ResourceStrings.GetString(261688)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            If SaveSystemValues(137) Then version += 1
         Case 137
            sql = Localization.ResourceStrings.GetString(261796)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            sql = Localization.ResourceStrings.GetString(261896)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            sql = Localization.ResourceStrings.GetString(262010)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            If SaveSystemValues(138) Then version += 1
         Case 138
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(262114))
            If SaveSystemValues(139) Then version += 1
         Case 139
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(262218))
            If SaveSystemValues(140) Then version += 1
         Case 140
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(262338))
            If SaveSystemValues(141) Then version += 1
         Case 141
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(262478))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(262624))

            If SaveSystemValues(142) Then version += 1
         Case 142
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(262750))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(262850))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(262950))
            If SaveSystemValues(143) Then version += 1
         Case 143
            sql = Localization.ResourceStrings.GetString(263058)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            sql = Localization.ResourceStrings.GetString(263158)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            If SaveSystemValues(144) Then version += 1
         Case 144
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(263252))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(263350))

            If SaveSystemValues(145) Then version += 1
         Case 145
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(263444))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(263556))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(263672))

            If SaveSystemValues(146) Then version += 1
         Case 146
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(263812))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(263916))

            If SaveSystemValues(147) Then version += 1
         Case 147
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264014))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264132))

            If SaveSystemValues(148) Then version += 1
         Case 148
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264246))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264354))

            If SaveSystemValues(149) Then version += 1
         Case 149
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264458))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264566))

            If SaveSystemValues(150) Then version += 1
         Case 150
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264668))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264792))

            If SaveSystemValues(151) Then version += 1
         Case 151
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264902))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(264996))

            If SaveSystemValues(152) Then version += 1
         Case 152
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(265108))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(265208))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(265310))

            If SaveSystemValues(153) Then version += 1
         Case 153
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(265416))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(265530))

            If SaveSystemValues(154) Then version += 1
         Case 154
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(265638))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(265760))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(265876))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(265990))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(266092))

            If SaveSystemValues(155) Then version += 1
         Case 155
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(266246))

            If SaveSystemValues(156) Then version += 1
         Case 156
            ' ResetCreationDates runs before AddSettingForStep156. Both ignore their results, so
            ' 157 is saved after them in any case.
            ResetCreationDates()
            AddSettingForStep156()
            If SaveSystemValues(157) Then version += 1
         Case 157
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(266398))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(266508))

            If SaveSystemValues(158) Then version += 1
         Case 158
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(266614))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(266732))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(266844))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(266948))

            If SaveSystemValues(159) Then version += 1
         Case 159
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267046))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267140))

            If SaveSystemValues(160) Then version += 1

         Case 160
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267230))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267326))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267422))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267508))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267594))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267690))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267778))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267878))

            If SaveSystemValues(161) Then version += 1
         Case 161
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(267978))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(268070))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(268170))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(268266))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(268370))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(268476))

            If SaveSystemValues(162) Then version += 1
         Case 162
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(268582))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(268688))

            If SaveSystemValues(163) Then version += 1
         Case 163
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(268794))

            If SaveSystemValues(164) Then version += 1
         Case 164
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(268908))

            If SaveSystemValues(165) Then version += 1
         Case 165
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(269018))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(269128))

            If SaveSystemValues(166) Then version += 1
         Case 166
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(269228))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(269344))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(269454))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(269582))

            If SaveSystemValues(167) Then version += 1

         Case 167
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(269704))

            If SaveSystemValues(168) Then version += 1

         Case 168
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(269800))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(269916))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(270018))

            If SaveSystemValues(169) Then version += 1
         Case 169
            sql = Localization.ResourceStrings.GetString(270128)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            sql = Localization.ResourceStrings.GetString(270322)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(170) Then version += 1
         Case 170
            sql = Localization.ResourceStrings.GetString(270536)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            sql = Localization.ResourceStrings.GetString(270640)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(171) Then version += 1
         Case 171
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(270720))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(270852))

            If SaveSystemValues(172) Then version += 1
         Case 172
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(270980))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(271086))

            If SaveSystemValues(173) Then version += 1
         Case 173
            sql = Localization.ResourceStrings.GetString(271184)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            sql = Localization.ResourceStrings.GetString(271354)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(271464))

            If SaveSystemValues(174) Then version += 1
         Case 174
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(271580))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(271704))

            If SaveSystemValues(175) Then version += 1
         Case 175
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(271822))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(271924))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(272018))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(272112))

            If SaveSystemValues(176) Then version += 1
         Case 176
            ' Step 176 wraps the field list from resource 128452 between resource 272220 and
            ' resource 199802, the same closing text the fee-schedule statements use.
            Dim feeFields As String = Localization.ResourceStrings.GetString(128452)
            sql = Localization.ResourceStrings.GetString(272220) & feeFields & Localization.ResourceStrings.GetString(199802)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(177) Then version += 1
         Case 177
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(272330))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(272442))

            sql = Localization.ResourceStrings.GetString(272548)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            If SaveSystemValues(178) Then version += 1
         Case 178
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(272772))

            If SaveSystemValues(179) Then version += 1
         Case 179
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(273046))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(273144))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(273244))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(273352))

            If SaveSystemValues(180) Then version += 1
         Case 180
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(273482))
            If SaveSystemValues(181) Then version += 1
         Case 181
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(273748))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(273866))

            If SaveSystemValues(182) Then version += 1

         Case 182
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(273946))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(274056))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(274166))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(274308))

            If SaveSystemValues(183) Then version += 1
         Case 183
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(274394))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(274510))

            If SaveSystemValues(184) Then version += 1
         Case 184
            sql = Localization.ResourceStrings.GetString(274620)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)
            ' UpdateFeeScheduleValues follows one unchecked statement, and its four statements run
            ' whatever that statement returned.
            UpdateFeeScheduleValues()

            If SaveSystemValues(185) Then version += 1
         Case 185
            ' Step 185 consists only of AddFrequencySettings. Since results are ignored
            ' throughout, saving 186 depends only on SaveSystemValues.
            AddFrequencySettings()
            If SaveSystemValues(186) Then version += 1
         Case 186
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(274800))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(274900))

            If SaveSystemValues(187) Then version += 1
         Case 187
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275012))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275112))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275216))

            If SaveSystemValues(188) Then version += 1
         Case 188
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275338))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275448))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275556))

            If SaveSystemValues(189) Then version += 1
         Case 189
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275700))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275798))

            If SaveSystemValues(190) Then version += 1
         Case 190
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275890))

            If SaveSystemValues(191) Then version += 1
         Case 191
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(275980))
            If SaveSystemValues(192) Then version += 1

         Case 192
            sql = Localization.ResourceStrings.GetString(276256)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            sql = Localization.ResourceStrings.GetString(276350)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(276450))

            If SaveSystemValues(193) Then version += 1

         Case 193
            sql = Localization.ResourceStrings.GetString(276546)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(276660))

            If SaveSystemValues(194) Then version += 1
         Case 194
            sql = Localization.ResourceStrings.GetString(276790)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            sql = Localization.ResourceStrings.GetString(277086)
            DataAccess.DatabaseHelper.TryExecuteCommand(sql)

            If SaveSystemValues(195) Then version += 1
         Case 195
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(277300))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(277384))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(277476))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(277586))

            If SaveSystemValues(196) Then version += 1
         Case 196
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(277690))
            DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(277792))

            If SaveSystemValues(197) Then version += 1
         ' Any number outside 1 to 196 lands here, including 0, negative numbers and 197 or more.
         ' Nothing runs and version stays as given, so the check below returns the build number. A
         ' new step goes in as Case 197 calling SaveSystemValues(198), placed before this branch.
         Case Else
            ' just update version number
            ' don't add 1

      End Select

      ' A step that cannot advance (failed, or no such step) ends this run's upgrade: the stored version
      ' stays, so the next start tries it again, and MainForm's loop does not run forever.
      If version = startVersion Then Return Session.AppState.BuildNumber
      ' This line is reached only after a save succeeded, so the value is startVersion + 1. For
      ' example, a call with 150 whose step runs and saves 151 returns 151.
      Return version
   End Function

End Module
End Namespace
