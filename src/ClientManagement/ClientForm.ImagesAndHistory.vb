' Reloads the client data set, gates and carries out client deletion, stores and clears a client's
' before and after pictures, opens ticket detail from the service history, and prints a
' next-appointment reminder. ReloadData refills mCerts and positions BindingParent on the first
' client, and the deletion paths end in ResetAndReload, which calls ReloadData(False). The picture
' handlers load a chosen file into a PictureBox and then call SaveImage, which writes the bytes
' through OleDbConnection1 with positional "?" parameters. ClearImage runs a similar command and
' then refreshes the pictures through LoadClientPix. Printing chooses the POS58 receipt report or
' the standard report from session flags, fills its fields and prints to the printer named in
' Session.AppState.Notes.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports C1.C1Report
Imports System.IO
Imports System.Text
Imports C1.Win.C1Input
Imports C1.Win.C1List
Imports System.Windows.Forms

Namespace ClientManagement
Partial Public Class ClientForm

    Inherits System.Windows.Forms.Form

#Region " Procedures "

    ''' <summary>
    ''' Refills mCerts from ClientAdapter and then EmployeeAdapter. When e is True, BindingParent's
    ''' binding is suspended around the refill and resumed afterwards; ResetAndReload passes False,
    ''' so that path leaves suspension alone. Column defaults are then set, and the first client is
    ''' either selected or, for an empty table, created.
    ''' </summary>
    Public Sub ReloadData(Optional e As Boolean = True)

        If e Then BindingParent.SuspendBinding()
        ' The data set is emptied first so that rows from an earlier fill, such as a client
        ' deleted since, do not survive the reload.
        mCerts.Clear()

        ClientAdapter.Fill(mCerts)
        EmployeeAdapter.Fill(mCerts)

        ' Passing False refreshes only the bound values; the schema of the bound list is treated
        ' as unchanged.
        BindingParent.ResetBindings(False)
        If e Then BindingParent.ResumeBinding()
        BindingNavigator1.BindingSource = BindingParent

        'Set column defaults here, because we are unbound and leaving these values out results in NULLs in the database
        mCerts.Client.Columns(Localization.ResourceStrings.GetString(39776)).DefaultValue = Session.AppState.Header
        ' These three columns all default to the same Header value, while the next three use
        ' Title, Subtitle and Footer.
        mCerts.Client.Columns(Localization.ResourceStrings.GetString(39806)).DefaultValue = Session.AppState.Header
        mCerts.Client.Columns(Localization.ResourceStrings.GetString(39836)).DefaultValue = Session.AppState.Header
        mCerts.Client.Columns(Localization.ResourceStrings.GetString(39750)).DefaultValue = Session.AppState.Title
        mCerts.Client.Columns(Localization.ResourceStrings.GetString(39762)).DefaultValue = Session.AppState.Subtitle
        mCerts.Client.Columns(Localization.ResourceStrings.GetString(12242)).DefaultValue = Session.AppState.Footer

        ' The defaults above must already be in place here, because NewClientRow takes the column
        ' DefaultValues; that gives the placeholder row its header, title and footer. With no
        ' clients, the row gets a resource-string last name and tab index 1 is shown.
        If mCerts.Client.Rows.Count = 0 Then 'No clients yet, add one
            Dim NewClientRow As SolvaRex.SolvaRexDataSet.ClientRow = mCerts.Client.NewClientRow()
            NewClientRow.Lname = Localization.ResourceStrings.GetString(177168)
            mCerts.Client.AddClientRow(NewClientRow)
            TabControl1.SelectedIndex = 1
        Else
            ' Moving to the first record before the three loaders means they run with the first
            ' client as the current row; they are skipped entirely when the table was empty.
            BindingParent.MoveFirst()
            BindBirthDateCombos()
            LoadTransactions()
            LoadClientPix()
        End If

    End Sub

    ''' <summary>
    ''' Runs six UpdateClientColumn calls, each with a resource-string name, then DeleteClientRecord
    ''' and ResetReferralData, in that order, before reloading. Passing False to ReloadData skips
    ''' its suspend and resume of BindingParent.
    ''' </summary>
    Private Sub ResetAndReload()

        UpdateClientColumn(Localization.ResourceStrings.GetString(782))
        UpdateClientColumn(Localization.ResourceStrings.GetString(177178))
        UpdateClientColumn(Localization.ResourceStrings.GetString(130686))
        UpdateClientColumn(Localization.ResourceStrings.GetString(177190))
        UpdateClientColumn(Localization.ResourceStrings.GetString(2868))
        UpdateClientColumn(Localization.ResourceStrings.GetString(41966))
        DeleteClientRecord()
        ResetReferralData()
        ReloadData(False)

    End Sub
    ''' <summary>
    ''' Wired to DeleteButton.Click. Deletion passes through gates in this order: tier 0 is refused
    ''' with a warning, then the screen-access check, then a pending-appointment lookup, then a
    ''' token-line lookup. Finally come two confirmations and a password dialog, and only Yes, Yes
    ''' and OK reach ResetAndReload.
    ''' </summary>
    Private Sub HandleNewAppointmentClick(sender As System.Object, e As System.EventArgs) Handles DeleteButton.Click

        If Session.AppState.Tier = 0 Then
            MsgBox(Localization.ResourceStrings.GetString(177222), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Utilities.AppointmentUtilities.CheckScreenAccess(Localization.ResourceStrings.GetString(177310), Nothing) = False Then Exit Sub

        'Cannot delete a client with a pending Appointment
        Dim tFindAppt As String = Localization.ResourceStrings.GetString(177350) & CInt(Client_IDTextBox.Text) & Localization.ResourceStrings.GetString(177448) & Format(Now.AddDays(1), Localization.ResourceStrings.GetString(131056))
        ' The query built above embeds the client id through CInt, which throws if
        ' Client_IDTextBox does not hold a number, and tomorrow's date formatted with a resource
        ' pattern. Any row in the filled Appt table blocks deletion.
        Dim daf = DataAccess.DatabaseHelper.FillPbDataSet(tFindAppt, Localization.ResourceStrings.GetString(177178))

        If daf.Appt.Rows.Count > 0 Then
            MsgBox(Localization.ResourceStrings.GetString(177494), MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Same pattern for token lines: one or more TknLine rows for this client stop the deletion
        ' with an information message.
        Dim tFindTkn As String = Localization.ResourceStrings.GetString(177710) & CInt(Client_IDTextBox.Text)
        Dim danf = DataAccess.DatabaseHelper.FillPbDataSet(tFindTkn, Localization.ResourceStrings.GetString(177790))
        If danf.TknLine.Rows.Count > 0 Then
            MsgBox(Localization.ResourceStrings.GetString(177808), MsgBoxStyle.Information)
            Exit Sub
        End If

        ' No and Cancel both end the flow at either prompt, and closing the password dialog with
        ' anything but OK does the same.
        If MsgBox(Localization.ResourceStrings.GetString(178006), MsgBoxStyle.YesNoCancel) = vbYes Then
            If MsgBox(Localization.ResourceStrings.GetString(178188), MsgBoxStyle.YesNoCancel) = vbYes Then
                Dim NewDelVoid As New Prompts.PasswordDialog
                If NewDelVoid.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ResetAndReload()
                End If
            End If
        End If

    End Sub
    Private Sub DataGridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown

    End Sub
    Private Sub DataGridView1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles DataGridView1.KeyPress

    End Sub

    ''' <summary>
    ''' Handles UserDeletedRow with an empty body. UserDeletingRow below cancels every grid
    ''' deletion, so there is no deleted row left to react to.
    ''' </summary>
    Private Sub HandleRowChanged(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridView1.UserDeletedRow

    End Sub

    ''' <summary>
    ''' Every branch sets e.Cancel = True, so the grid itself never removes the row. Removal happens
    ''' only through ResetAndReload after Yes and a password dialog that returns OK. This path asks
    ''' only the second confirmation and skips the tier, access, appointment and token checks made
    ''' by the button handler.
    ''' </summary>
    Private Sub HandleUserDeletingRow(sender As Object, e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles DataGridView1.UserDeletingRow
        If MsgBox(Localization.ResourceStrings.GetString(178188), MsgBoxStyle.YesNoCancel) = vbYes Then
            Dim NewDelVoid As New Prompts.PasswordDialog
            If NewDelVoid.ShowDialog = Windows.Forms.DialogResult.OK Then
                ResetAndReload()
                e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = True
        End If


    End Sub

    ''' <summary>
    ''' Re-encodes the file as JPEG and writes the bytes for the current client. str is both the
    ''' column name spliced into the command text and the selector for which PictureBox image is
    ''' cloned: the resource-39918 value picks BeforePixPictureBox, and any other string picks
    ''' AfterPixPictureBox. The chosen PictureBox must already hold an image, so the handlers load
    ''' it before calling here.
    ''' </summary>
    Private Sub SaveImage(fileName As String, str As String)
        'Variables
        Dim stream As FileStream
        Dim bmp As Bitmap
        Dim arrImage() As Byte
        Dim cmd As OleDbCommand
        Dim li_Ret As Integer
        Dim conn As OleDbConnection

        'Create Read Stream
        stream = New FileStream(fileName, FileMode.Open, FileAccess.Read)

        'Create Bitmap of File
        bmp = New Bitmap(stream)
        Dim imgSrc As Image

        'set image source from cloned image
        If str = Localization.ResourceStrings.GetString(39918) Then
            imgSrc = BeforePixPictureBox.Image.Clone()
        Else
            imgSrc = AfterPixPictureBox.Image.Clone()
        End If

        'Create Memory Stream
        Dim mstream As New System.IO.MemoryStream

        'Save Bitmap to Memorystream
        bmp.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
        ' The Bitmap is disposed before the FileStream it was built from, because a Bitmap created
        ' from a stream needs that stream open for its whole lifetime. Disposing the stream
        ' releases the file handle.
        bmp.Dispose()
        stream.Dispose()

        'Create Byte Array From Stream
        ReDim arrImage(mstream.Length - 1)
        ' Save leaves the position at the end of the stream, so it is rewound before the copy. For
        ' a 2,048-byte JPEG, the ReDim above gives indexes 0 to 2047, which is exactly 2,048 slots
        ' for Read to fill.
        mstream.Position = 0
        mstream.Read(arrImage, 0, mstream.Length)

        'Connection
        conn = OleDbConnection1

        'Creating SQL
        cmd = New OleDbCommand(Localization.ResourceStrings.GetString(178434) & str & Localization.ResourceStrings.GetString(178474) & "?", conn)
        cmd.CommandType = CommandType.Text

        'Create Parameter From Image and Add to Command Object
        Dim myParm As New OleDbParameter
        With myParm
            .ParameterName = Localization.ResourceStrings.GetString(178544)
            .OleDbType = OleDbType.Binary
            .Value = arrImage
        End With
        ' OleDb binds "?" markers by position, not by name, so the image bytes must be added
        ' before the client id; ParameterName plays no part in matching. The id comes from
        ' Client_IDTextBox1, not Client_IDTextBox.
        cmd.Parameters.Add(myParm)
        cmd.Parameters.Add("?", OleDbType.Integer).Value = Client_IDTextBox1.Text

        Try

            'Open Connection, Execute SQL and Close Connection
            If conn.State <> ConnectionState.Open Then
                conn.Open()
            End If

            li_Ret = cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' Failures are shown and swallowed, so the calling handler's own Catch never sees
            ' them, and the PictureBox keeps the newly loaded image.
            MessageBox.Show(Localization.ResourceStrings.GetString(178572) & ex.Message)
        Finally
            'Cleanup
            cmd.Dispose()
            cmd = Nothing
            myParm = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors SaveImage without an image parameter: the command text is a resource fragment, the
    ''' column name, a second fragment and one "?" bound to the client id.
    ''' </summary>
    Private Sub ClearImage(ByVal colname As String)

        Dim cmd As OleDbCommand
        Dim li_Ret As Integer
        Dim conn As OleDbConnection

        'Connection
        conn = OleDbConnection1

        'Creating SQL
        cmd = New OleDbCommand(Localization.ResourceStrings.GetString(178434) & colname & Localization.ResourceStrings.GetString(178656) & "?", conn)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("?", OleDbType.Integer).Value = Client_IDTextBox1.Text

        Try
            'Open Connection, Execute SQL and Close Connection
            If conn.State <> ConnectionState.Open Then
                conn.Open()
            End If
            li_Ret = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            'Cleanup
            cmd.Dispose()
            cmd = Nothing
            ' LoadClientPix sits in Finally, so the picture boxes are refreshed from the database
            ' whether or not the command succeeded.
            LoadClientPix()


        End Try
    End Sub
    ''' <summary>
    ''' The PictureBox is loaded before SaveImage because SaveImage clones that box's image. If the
    ''' file cannot be loaded, the exception lands in the Catch below and nothing is written.
    ''' </summary>
    Private Sub HandleBeforePictureLoad(sender As Object, e As System.EventArgs) Handles btnBeforePix.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                BeforePixPictureBox.Load(OpenFileDialog1.FileName)
                SaveImage(OpenFileDialog1.FileName, Localization.ResourceStrings.GetString(39918))

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub
    Private Sub HandleAfterPictureLoad(sender As Object, e As System.EventArgs) Handles btnAfterPix.Click

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                AfterPixPictureBox.Load(OpenFileDialog1.FileName)
                ' The resource-39940 column name differs from the Before value, so SaveImage takes
                ' its Else branch and clones AfterPixPictureBox.
                SaveImage(OpenFileDialog1.FileName, Localization.ResourceStrings.GetString(39940))
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Button4 clears the Before column after a Yes. Button5 below does the same for the After
    ''' column with the same prompt.
    ''' </summary>
    Private Sub HandleClearBeforeClick(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If MsgBox(Localization.ResourceStrings.GetString(178710), MsgBoxStyle.YesNo) = vbYes Then
            ClearImage(Localization.ResourceStrings.GetString(39918))
        End If
    End Sub

    Private Sub HandleClearAfterClick(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If MsgBox(Localization.ResourceStrings.GetString(178710), MsgBoxStyle.YesNo) = vbYes Then
            ClearImage(Localization.ResourceStrings.GetString(39940))
        End If
    End Sub

    Private Sub HandleServiceHistoryClick(sender As System.Object, e As System.EventArgs) Handles btnViewTxnDetail.Click
        ' Both counts must be positive before SelectedRows(0) and the client id are read.
        If TxnBindingSource.List.Count > 0 AndAlso ServiceHistoryDataGridView.SelectedRows.Count > 0 Then
            Dim ticketDetail As New PointOfSale2.CheckoutForm
            ticketDetail.ClientId = CInt(Client_IDTextBox.Text)
            ' SelectedRows(0) needs a selected row. The check above guards against an empty list
            ' and against no selection.
            ticketDetail.LastInsertedId = CInt(ServiceHistoryDataGridView.Item(Localization.ResourceStrings.GetString(42002), ServiceHistoryDataGridView.SelectedRows(0).Index).Value)
            ticketDetail.IsPointsMode = True
            ' The checkout form opens modally with IsPointsMode set. LoadTransactions runs only
            ' after it closes, so the history grid shows the state at that time.
            ticketDetail.ShowDialog()
            LoadTransactions()
        End If

    End Sub

    ''' <summary>
    ''' BtnHN switches to tab index 1, moves focus to Label1 and reloads the transactions.
    ''' </summary>
    Private Sub HandleShowNewTab(sender As System.Object, e As System.EventArgs) Handles BtnHN.Click
        TabControl1.SelectedIndex = 1
        Label1.Focus()
        LoadTransactions()
    End Sub

    ''' <summary>
    ''' The resource-152328 name identifies both the outer field and a field inside its subreport.
    ''' When HasEmail is True, the field is shown, its picture set, and its height set to
    ''' Signatureheight times ReportRowHeight; for example, 2.5 times 300 gives 750. PictureAlign 0
    ''' yields LeftBottom and any other value CenterBottom. NextApptReport and NextApptReportold
    ''' receive identical settings.
    ''' </summary>
    Public Sub ConfigureNextApptReport(HasEmail As Boolean, strSignature As String, Signatureheight As Double, PictureAlign As Integer)
        'New Appointment

        If HasEmail = True Then

            NextApptReport.Fields(Localization.ResourceStrings.GetString(152328)).Visible = True
            NextApptReport.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).Picture = strSignature
            NextApptReport.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).Height = Signatureheight * ReportRowHeight
            If PictureAlign = 0 Then
                NextApptReport.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.LeftBottom
            Else
                NextApptReport.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.CenterBottom
            End If
            NextApptReportold.Fields(Localization.ResourceStrings.GetString(152328)).Visible = True
            NextApptReportold.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).Picture = strSignature
            NextApptReportold.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).Height = Signatureheight * ReportRowHeight
            If PictureAlign = 0 Then
                NextApptReportold.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.LeftBottom
            Else
                NextApptReportold.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.CenterBottom
            End If
        Else
            NextApptReport.Fields(Localization.ResourceStrings.GetString(152328)).Visible = False
            NextApptReportold.Fields(Localization.ResourceStrings.GetString(152328)).Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Receipt-report counterpart. When HasEmail is True, only NextApptReportPOS58 is changed, with
    ''' the same visibility, picture, height and alignment rules. The Else branch hides the field on
    ''' NextApptReportPOS58 and also on NextApptReportold.
    ''' </summary>
    Public Sub ConfigureNextApptReportPos(HasEmail As Boolean, strSignature As String, Signatureheight As Double, PictureAlign As Integer)
        'New Appointment
        If HasEmail = True Then

            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Visible = True
            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).Picture = strSignature
            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).Height = Signatureheight * ReportRowHeight
            If PictureAlign = 0 Then
                NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.LeftBottom
            Else
                NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.CenterBottom
            End If
            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Visible = True
            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).Picture = strSignature
            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).Height = Signatureheight * ReportRowHeight
            If PictureAlign = 0 Then
                NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.LeftBottom
            Else
                NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Subreport.Fields(Localization.ResourceStrings.GetString(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.CenterBottom
            End If
        Else
            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(152328)).Visible = False
            NextApptReportold.Fields(Localization.ResourceStrings.GetString(152328)).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Wired to btnOpenDrawer.Click. After the access check, IsReviewed or IsArchived selects the
    ''' POS58 receipt path, and that path first calls SendDefaultMessage. Otherwise the standard
    ''' report is used. Both paths bind mCerts.ApptEmail, configure the signature from session
    ''' values, fill the text fields, set margins and print.
    ''' </summary>
    Private Sub PrintNextApptReminder(sender As System.Object, e As System.EventArgs) Handles btnOpenDrawer.Click
        If Utilities.AppointmentUtilities.CheckScreenAccess(Localization.ResourceStrings.GetString(178804), Nothing) = False Then Exit Sub

        Dim NoLockers As Integer = 0
        Dim strApptD As String
        ' Or, not OrElse, so both flags are read even when the first is True.
        If Session.AppState.IsReviewed Or Session.AppState.IsArchived Then
            Utilities.AppointmentUtilities.SendDefaultMessage()

            NextApptReportPOS58.DataSource.Recordset = mCerts.ApptEmail

            ConfigureNextApptReportPos(Session.AppState.IsWrapped, Session.AppState.Filter, Session.AppState.Zoom, Session.AppState.Page)

            ' The header joins session values with resource separators, in this order: State,
            ' FilterText, SearchText and SelectedCode.
            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(12276)).Text = Session.AppState.State & Localization.ResourceStrings.GetString(16418) & Session.AppState.FilterText & Localization.ResourceStrings.GetString(16418) & Localization.ResourceStrings.GetString(57462) & Session.AppState.SearchText & Localization.ResourceStrings.GetString(57468) & Session.AppState.SelectedCode

            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(178850)).Text = Localization.ResourceStrings.GetString(178874)

            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(178922)).Text = tbNotes.Text
            strApptD = Localization.ResourceStrings.GetString(65436)
            ' Builds the appointment-date line from three values read by name from the current row
            ' through CallByName. Appending "" turns each value into a string, whose
            ' resource-178948 property is compared with 0. The first passing test replaces the
            ' default text, and the next two append. For example, if only the second value passes,
            ' the result is the default text followed by the second segment.
            If CallByName(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(65440)) & "", Localization.ResourceStrings.GetString(178948), CallType.Get) > 0 Then strApptD = Localization.ResourceStrings.GetString(178964) & Format(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(65440)), Localization.ResourceStrings.GetString(24666)) & Localization.ResourceStrings.GetString(16418)
            If CallByName(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(65458)) & "", Localization.ResourceStrings.GetString(178948), CallType.Get) > 0 Then strApptD &= Localization.ResourceStrings.GetString(178992) & Format(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(65458)), Localization.ResourceStrings.GetString(24666)) & Localization.ResourceStrings.GetString(16418)
            If CallByName(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(175660)) & "", Localization.ResourceStrings.GetString(178948), CallType.Get) > 0 Then strApptD &= Localization.ResourceStrings.GetString(179018) & Format(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(175660)), Localization.ResourceStrings.GetString(179042))
            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(179058)).Text = strApptD

            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(179082)).Text = Localization.ResourceStrings.GetString(0)
            NextApptReportPOS58.Fields(Localization.ResourceStrings.GetString(25464)).Text = tbFname.Text & Localization.ResourceStrings.GetString(23544) & tblname.Text

            ' Layout margins are in twips, 1440 per inch, so a ReceiptOffsetX of 0.25 gives a left
            ' margin of 360.
            NextApptReportPOS58.Layout.MarginLeft = My.Settings.ReceiptOffsetX * 1440
            NextApptReportPOS58.Layout.MarginTop = My.Settings.ReceiptOffsetY * 1440

            Try
                Utilities.AppointmentUtilities.SaveCurrentPrinter()
                ' On this path the printer name is set before Render and again before Print. An
                ' empty Notes still renders but prints nothing.
                NextApptReportPOS58.Document.PrinterSettings.PrinterName = Session.AppState.Notes
                NextApptReportPOS58.Render()
                If Session.AppState.Notes.Length > 0 Then
                    NextApptReportPOS58.Document.PrinterSettings.PrinterName = Session.AppState.Notes
                    NextApptReportPOS58.Document.Print()
                End If
                ' SaveCurrentPrinter and RestoreSavedPrinter bracket the print. An exception
                ' between them is reported with a resource prefix, and RestoreSavedPrinter is then
                ' not reached.
                Utilities.AppointmentUtilities.RestoreSavedPrinter()
            Catch exd As Exception
                MsgBox(Localization.ResourceStrings.GetString(179100) & exd.Message)
            End Try

        Else
            ' The standard report follows the same steps without SendDefaultMessage, and it sets
            ' the printer name only just before printing.
            NextApptReport.DataSource.Recordset = mCerts.ApptEmail

            ConfigureNextApptReport(Session.AppState.IsWrapped, Session.AppState.Filter, Session.AppState.Zoom, Session.AppState.Page)

            NextApptReport.Fields(Localization.ResourceStrings.GetString(12276)).Text = Session.AppState.State & Localization.ResourceStrings.GetString(16418) & Session.AppState.FilterText & Localization.ResourceStrings.GetString(16418) & Localization.ResourceStrings.GetString(57462) & Session.AppState.SearchText & Localization.ResourceStrings.GetString(57468) & Session.AppState.SelectedCode

            NextApptReport.Fields(Localization.ResourceStrings.GetString(178850)).Text = Localization.ResourceStrings.GetString(178874)

            NextApptReport.Fields(Localization.ResourceStrings.GetString(178922)).Text = tbNotes.Text

            strApptD = Localization.ResourceStrings.GetString(65436)
            If CallByName(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(65440)) & "", Localization.ResourceStrings.GetString(178948), CallType.Get) > 0 Then strApptD = Localization.ResourceStrings.GetString(178964) & Format(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(65440)), Localization.ResourceStrings.GetString(24666)) & Localization.ResourceStrings.GetString(16418)
            If CallByName(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(65458)) & "", Localization.ResourceStrings.GetString(178948), CallType.Get) > 0 Then strApptD &= Localization.ResourceStrings.GetString(178992) & Format(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(65458)), Localization.ResourceStrings.GetString(24666)) & Localization.ResourceStrings.GetString(16418)
            If CallByName(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(175660)) & "", Localization.ResourceStrings.GetString(178948), CallType.Get) > 0 Then strApptD &= Localization.ResourceStrings.GetString(179018) & Format(CallByName(BindingParent.Current, Localization.ResourceStrings.GetString(119436), CallType.Get, Localization.ResourceStrings.GetString(175660)), Localization.ResourceStrings.GetString(179042))
            NextApptReport.Fields(Localization.ResourceStrings.GetString(179058)).Text = strApptD

            NextApptReport.Fields(Localization.ResourceStrings.GetString(179082)).Text = Localization.ResourceStrings.GetString(0)
            NextApptReport.Fields(Localization.ResourceStrings.GetString(25464)).Text = tbFname.Text & Localization.ResourceStrings.GetString(23544) & tblname.Text

            NextApptReport.Layout.MarginLeft = My.Settings.ReceiptOffsetX * 1440
            NextApptReport.Layout.MarginTop = My.Settings.ReceiptOffsetY * 1440

            Try
                Utilities.AppointmentUtilities.SaveCurrentPrinter()
                NextApptReport.Render()


                If Session.AppState.Notes.Length > 0 Then
                    NextApptReport.Document.PrinterSettings.PrinterName = Session.AppState.Notes
                    NextApptReport.Document.Print()
                End If
                Utilities.AppointmentUtilities.RestoreSavedPrinter()
            Catch ex As Exception
                MsgBox(Localization.ResourceStrings.GetString(179100) & ex.Message)
            End Try
        End If


    End Sub

#End Region

End Class
End Namespace
