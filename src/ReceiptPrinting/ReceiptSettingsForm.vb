' A settings dialog for receipt printing. It loads printer preferences from a database row and
' from user settings, builds a sample receipt preview, and saves everything back when the user
' confirms. Load fills the dataset before anything reads PrinterPrefs row 0. PrintReceipt then
' fills sample data, copies one of three report templates and previews it, and it prints only when
' asked. Form fields carry state between handlers: the chosen logo file, whether the POS58 option
' is on, and the logo field's design height.
Imports App.Printing
Imports Session
Imports Utilities

Namespace ReceiptPrinting
Public Class ReceiptSettingsForm
    ''' <summary>
    ''' Set only after a logo file is picked, so the logo is written to the database on save and not
    ''' on every save.
    ''' </summary>
    Dim savelogo As Boolean = False
    Dim filedir As String = ""
    ''' <summary>
    ''' Kept equal to RadioButton2.Checked by every radio handler; saved to the row's POS58 column
    ''' and to AppState.IsReviewed, which picks the POS58 template.
    ''' </summary>
    Dim isPos58 As Boolean = False
    ''' <summary>
    ''' Design height of the logo field, read once at load; setPICinReport scales the entered logo
    ''' height by it.
    ''' </summary>
    Dim labelheight As Integer

#Region "ReceiptSettingsForm"

    Private Sub ReceiptSettingsForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        AppointmentUtilities.FitFormToScreen(Me)
    End Sub
    Private Sub ReceiptSettingsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    Private Sub ReceiptSettingsForm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is left to the header and footer boxes; anywhere else it is swallowed and moves
        ' focus as Tab would.
        If Me.ActiveControl.Name <> HeaderTextBox.Name And Me.ActiveControl.Name <> FooterTextBox.Name Then
            If Asc(e.KeyChar) = 13 Then
                e.Handled = True
                ProcessDialogKey(Keys.Tab)
                Exit Sub
            End If
        End If
    End Sub

    Private Sub ResetPreview()

    End Sub

    Private Sub ReceiptSettingsForm_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub ReceiptSettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Users without access to this screen get a closed form before any data is loaded.
        If Not AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) Then
            Me.Close()
            Exit Sub
        End If

        ' The rest of the form assumes PrinterPrefs has at least one row, because row 0 is read
        ' here and in the save and print paths.
        Me.PPAdapter.Fill(Me.SolvaRex)
        If Me.SolvaRex.PrinterPrefs.Rows(0)("LogoAlign") = 0 Then
            logoleft.Checked = True
        End If


        ' Checking a radio button raises its CheckedChanged handler, and that handler rewrites
        ' SequenceTextBox and isPos58.
        If My.MySettings.Default.Sequence = "StartPage" Then
            rbStart.Checked = True
        Else
            RadioButton1.Checked = True
        End If

        If My.MySettings.Default.Pos58 Then
            RadioButton2.Checked = True
        End If

        If My.MySettings.Default.Pos582 Then
            POS582RadioButton.Checked = True
        End If

        ' Runs after the radio buttons are set, so the saved sequence text replaces whatever the
        ' radio handlers just wrote.
        SequenceTextBox.Text = My.MySettings.Default.Sequence

        HasPrinterCheckBox.Checked = My.MySettings.Default.HasPrinter
        PrinterNameTextBox.Text = My.MySettings.Default.PrinterName
        HasCashDrawerCheckBox.Checked = My.MySettings.Default.HasCashDrawer
        AutoPrintCheckBox.Checked = My.MySettings.Default.AutoPrint
        ForcePageCheckBox.Checked = My.MySettings.Default.ForcePage
        usbDrawer.Checked = My.MySettings.Default.HasSerialCash
        ComPortComboBox.Text = My.MySettings.Default.ComPort
        CopiesNumericUpDown.Value = My.MySettings.Default.Copies
        PrintLogoCheckBox.Checked = My.MySettings.Default.PrintLogo

        OffsetX.Value = My.MySettings.Default.ReceiptOffsetX
        OffsetY.Value = My.MySettings.Default.ReceiptOffsetY

        ' The saved port name is already in the combo text; the list is filled with the ports
        ' present now.
        For i As Integer = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            ComPortComboBox.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next

        ' Must be read before the first preview, since setPICinReport multiplies by it and it
        ' would otherwise be zero.
        labelheight = ReceiptReport.Fields("PictureBox1").Subreport.Fields("PictureBox1").Height

        ' Builds the preview only; False skips the printer and cash drawer.
        PrintReceipt(False)
    End Sub


    Private Sub ReceiptSettingsForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Mono validates every bound box on close, and an emptied logo height (a number column) cancels it.
        e.Cancel = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' With no printer, the stored printer name is cleared, so it saves as empty.
        If Not HasPrinterCheckBox.Checked Then
            PrinterNameTextBox.Text = ""
        End If
        ' Pushes pending edits in the bound controls into the row before the adapter writes it.
        Me.PrinterPrefsBindingSource.EndEdit()

        Dim row1 As Global.SolvaRex.SolvaRexDataSet.PrinterPrefsRow = Me.SolvaRex.PrinterPrefs.Rows(0)

        row1.POS58 = isPos58
        Me.PPAdapter.Update(Me.SolvaRex.PrinterPrefs)

        ' The picked file is read from filedir only now, on save; cancelling the dialog leaves the
        ' stored logo unchanged.
        If savelogo Then
            AppointmentUtilities.SaveImageToDatabase(filedir)
        End If

        My.MySettings.Default.HasPrinter = HasPrinterCheckBox.Checked
        My.MySettings.Default.PrinterName = PrinterNameTextBox.Text
        My.MySettings.Default.HasCashDrawer = HasCashDrawerCheckBox.Checked
        My.MySettings.Default.AutoPrint = AutoPrintCheckBox.Checked
        My.MySettings.Default.ForcePage = ForcePageCheckBox.Checked
        My.MySettings.Default.HasSerialCash = usbDrawer.Checked
        My.MySettings.Default.ComPort = ComPortComboBox.Text
        My.MySettings.Default.Copies = CInt(CopiesNumericUpDown.Value)
        My.MySettings.Default.PrintLogo = PrintLogoCheckBox.Checked
        My.MySettings.Default.Sequence = SequenceTextBox.Text
        My.MySettings.Default.Pos58 = isPos58
        My.MySettings.Default.Pos582 = POS582RadioButton.Checked


        My.MySettings.Default.ReceiptOffsetX = OffsetX.Value
        My.MySettings.Default.ReceiptOffsetY = OffsetY.Value


        AppointmentUtilities.ApplyPrinterSettings(row1)
        ' This flag, not the radio button, decides in PrintReceipt whether the POS58 template is
        ' used.
        AppState.IsReviewed = isPos58
        My.MySettings.Default.Save()


        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        If (PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            PrinterNameTextBox.Text = PrintDialog1.PrinterSettings.PrinterName
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause decides which control this serves, whatever the method name says. Every
    ''' radio handler writes the sequence text and recomputes isPos58 from RadioButton2 alone.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles rbStart.CheckedChanged

        SequenceTextBox.Text = "StartPage"
        isPos58 = RadioButton2.Checked
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles RadioButton1.CheckedChanged

        SequenceTextBox.Text = "EndPage"
        isPos58 = RadioButton2.Checked
    End Sub

    Private Sub RadioButton2_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        SequenceTextBox.Text = "EndPage"
        isPos58 = RadioButton2.Checked
    End Sub

    Private Sub POS582RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles POS582RadioButton.CheckedChanged
        SequenceTextBox.Text = "EndPage"
        isPos58 = RadioButton2.Checked
    End Sub

    ''' <summary>
    ''' Sets the logo subreport field. A height of 1 keeps the design height; 1.5 with labelheight
    ''' 1000 gives 1500. align 0 selects the left setting, and any other value selects center.
    ''' </summary>
    Private Sub setPICinReport(ByVal PrintLogo As Boolean, ByVal Picture As String, ByVal height As Double, ByVal align As Integer, ByVal thereport As C1.C1Report.C1Report)

        If PrintLogo Then

            thereport.Fields("PictureBox1").Visible = True
            thereport.Fields("PictureBox1").Subreport.Fields("PictureBox1").Picture = Picture
            thereport.Fields("PictureBox1").Subreport.Fields("PictureBox1").Height = height * labelheight

            If align = 0 Then ' left 6 center 7
                thereport.Fields("PictureBox1").Subreport.Fields("PictureBox1").PictureAlign = 6
            Else
                thereport.Fields("PictureBox1").Subreport.Fields("PictureBox1").PictureAlign = 7

            End If
        Else
            thereport.Fields("PictureBox1").Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Test print. The row is saved only when AppState.Tier is above 0, yet its edited values are
    ''' applied to the printer settings either way.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        PrinterPrefsBindingSource.EndEdit()

        If AppState.Tier > 0 Then
            Me.PPAdapter.Update(Me.SolvaRex.PrinterPrefs)
        End If


        Dim row1 As Global.SolvaRex.SolvaRexDataSet.PrinterPrefsRow = Me.SolvaRex.PrinterPrefs.Rows(0)

        AppointmentUtilities.ApplyPrinterSettings(row1)
        PrintReceipt(True)


        Return

    End Sub

    Public Sub FillSampleData()
        'REM Clear out any records in the tables, in case the form was previously loaded
        Me.SolvaRex.TxnLine.Clear()
        ' Txn is cleared after TxnLine, its line table. Clearing both means repeated previews
        ' never stack duplicate sample rows.
        Me.SolvaRex.Txn.Clear()
        Me.SolvaRex.ApptEmail.Clear()

        Dim rowAL1 As Global.SolvaRex.SolvaRexDataSet.ApptEmailRow

        'REM Add in a new record
        Dim rowTxn As Global.SolvaRex.SolvaRexDataSet.TxnRow = Me.SolvaRex.Txn.NewTxnRow()
        'REM Populate the record
        rowTxn.TxnDate = Now()
        rowTxn.TxnID = 1000
        ' Change is tendered minus the total with tax: the lines sum to 34.99, the taxes to 0.84 +
        ' 0.6 + 0.69 = 2.13, and 40 − 37.12 = 2.88.
        rowTxn.Change = 2.88D
        rowTxn.AmountTendered = 40
        rowTxn.Amount = 34.99D
        rowTxn.PointsUsed = 50
        rowTxn.Points = 100
        'REM Add the record to the table
        Me.SolvaRex.Txn.AddTxnRow(rowTxn)

        Dim rowTL1 As Global.SolvaRex.SolvaRexDataSet.TransactionLineRow = Me.SolvaRex.TxnLine.NewTxnLineRow()
        'REM Populate the record
        rowTL1.TxnId = 1000
        rowTL1.EmpCode = "015"
        rowTL1.Qty = 1
        rowTL1.Item = "Customer Deposit"
        rowTL1.Rate = 14
        rowTL1.Amount = 14
        rowTL1.Tax = 0.84D
        'REM Add the record to the table
        Me.SolvaRex.TxnLine.AddTxnLineRow(rowTL1)

        Dim rowTL2 As Global.SolvaRex.SolvaRexDataSet.TransactionLineRow = Me.SolvaRex.TxnLine.NewTxnLineRow()
        'REM Populate the record
        rowTL2.TxnId = 1000
        rowTL2.EmpCode = "015"
        rowTL2.Qty = 1
        rowTL2.Item = "Tip"
        rowTL2.Rate = 10
        rowTL2.Amount = 10
        rowTL2.Tax = 0.6D
        'REM Add the record to the table
        Me.SolvaRex.TxnLine.AddTxnLineRow(rowTL2)

        Dim rowTL3 As Global.SolvaRex.SolvaRexDataSet.TransactionLineRow = Me.SolvaRex.TxnLine.NewTxnLineRow()
        'REM Populate the record
        rowTL3.TxnId = 1000
        rowTL3.EmpCode = "015"
        rowTL3.Qty = 1
        rowTL3.Item = "Services-Pedicures: Pedicures"
        rowTL3.Rate = 10.99D
        rowTL3.Amount = 10.99D
        rowTL3.Tax = 0.69D
        'REM Add the record to the table
        Me.SolvaRex.TxnLine.AddTxnLineRow(rowTL3)

        ' PrintReceipt reads ApptEmail row 0 for the appointment date, so this row must be added
        ' before any preview.
        rowAL1 = Me.SolvaRex.ApptEmail.NewApptEmailRow()
        rowAL1.Name = ""
        rowAL1.ApptDate = (Today.AddDays(1))
        rowAL1.Description = "Nail Art - A manicure with all the Bells/Whistles"
        Me.SolvaRex.ApptEmail.AddApptEmailRow(rowAL1)


    End Sub

    Public Sub PrintReceipt(Optional printout As Boolean = True)

        ' With no printer ticked, nothing is built and the preview pane keeps its previous
        ' document.
        If Not HasPrinterCheckBox.Checked Then
            Return
        End If

        ' A fresh report copied from a template, so changes to fields and margins never touch the
        ' designer templates. The POS58 flag wins over the POS582 radio, and the standard template
        ' is the fallback.
        Dim r As C1.C1Report.C1Report = New C1.C1Report.C1Report

        If AppState.IsReviewed Then
            r.CopyFrom(pos58receipt)
        ElseIf POS582RadioButton.Checked Then
            r.CopyFrom(pos582receipt)
        Else
            r.CopyFrom(ReceiptReport)
        End If


        FillSampleData()
        r.DataSource.Recordset = SolvaRex.Txn


        r.Fields("TxnLine").Subreport.DataSource.Recordset = SolvaRex.TxnLine
        r.Fields("CompanyName").Text = CStr(AppState.State)

        r.Fields("ReceiptHeader").Text = HeaderTextBox.Text

        r.Fields("CompanyName").Visible = ShowCompanyNameCheckBox.Checked

        ' Produces short date, weekday name and short time, such as the date, then "Monday, " and
        ' then the time.
        r.Fields("DateTime").Text = Microsoft.VisualBasic.Format(Now, "d") & " " & WeekdayName(Weekday(Now)) & ", " & Microsoft.VisualBasic.Format(Now, "t")


        r.Fields("ReceiptFooter").Text = FooterTextBox.Text

        r.Fields("ShowNextAppt").Subreport.DataSource.Recordset = SolvaRex.ApptEmail
        r.Fields("ShowNextAppt").Subreport.Fields("ShowNextAppt").Text = ApptHeadTextBox.Text
        r.Fields("ShowNextAppt").Subreport.Fields("ApptDate").Text = "Appt Date : " & Format(SolvaRex.ApptEmail.Rows(0)("ApptDate"), "d")
        r.Fields("ShowNextAppt").Visible = NextApptCheckBox.Checked
        ' Offsets are in inches and report layout uses twips, so 0.25 becomes a 360 margin.
        r.Layout.MarginLeft = OffsetX.Value * 1440
        r.Layout.MarginTop = OffsetY.Value * 1440
        r.Layout.MarginRight = 0


        r.Fields("Line").Text = "Demo Copy"
        r.Fields("TheRest").Text = "Subject to availability of the Salon and Services"


        Dim mylogoalign As Integer

        mylogoalign = 1 ' default 

        If logoleft.Checked = True Then mylogoalign = 0

        ' setPICinReport takes a Double, and this text is converted to it implicitly, so
        ' non-numeric text is first replaced with "1".
        If IsNumeric(LogoHeightTextBox.Text) = False Then LogoHeightTextBox.Text = "1"

        Dim picdir As String
        picdir = AppointmentUtilities.GetDirectoryPath(System.Windows.Forms.Application.ExecutablePath) & "\Logos\nailwaxlogo.jpg"
        setPICinReport(PrintLogoCheckBox.Checked, picdir, LogoHeightTextBox.Text, mylogoalign, r)

        ' A printer is asked for only when none is remembered; a name in the text box then
        ' overrides whatever was chosen.
        If AppState.Notes.Length = 0 Then

            If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                AppState.Notes = PrintDialog1.PrinterSettings.PrinterName
            End If
        End If


        If PrinterNameTextBox.Text.Length > 0 Then
            r.Document.PrinterSettings.PrinterName = PrinterNameTextBox.Text
            AppState.Notes = PrinterNameTextBox.Text
        End If


        ' Printing needs both a printer name and printout True; preview-only calls skip straight
        ' to the pane.
        If AppState.Notes.Length > 0 And printout Then

            ' The current printer is saved before printing and restored in Finally, even when
            ' rendering or printing throws.
            AppointmentUtilities.SaveCurrentPrinter()
            Try

            r.Render() ' refreshes the report with current data

            ' The copy count comes from AppState.Version, not from CopiesNumericUpDown on this
            ' form.
            r.Document.PrinterSettings.Copies = CShort(AppState.Version)
            r.Document.PrinterSettings.PrinterName = AppState.Notes
            r.Document.Print()

            If HasCashDrawerCheckBox.Checked Then

                OpenCashDrawer()

            End If
            Finally
                AppointmentUtilities.RestoreSavedPrinter()
            End Try
        End If

        C1PreviewPane1.Document = r

    End Sub

    ''' <summary>
    ''' Builds a string from AppState.Region, a comma-separated list of character codes, and sends
    ''' it to the drawer. Non-numeric entries are skipped, so "1,a,2" yields two characters. The
    ''' printer path and the serial path are separate flags, and both can fire. Any exception is
    ''' swallowed, and the result is always True.
    ''' </summary>
    Public Function OpenCashDrawer() As Object
        Try
            If AppState.UseFixedWidth Then
                Dim str As String()
                str = Split(AppState.Region, ",")
                Dim StrX As String = ""

                For Each element As String In str
                    If IsNumeric(element) Then
                        StrX = StrX & Chr(CInt(element))
                    End If
                Next

                If AppState.IsWordMatch Then
                    RawPrinter.PrintString(AppState.Notes, StrX)
                End If

                If AppState.IsRegex Then
                    AppointmentUtilities.SendSerialData()
                End If

            End If
        Catch ex As Exception
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Both check boxes share this enabling logic, so either handler leaves the panel and the port
    ''' list consistent.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HasPrinterCheckBox.CheckedChanged
        printerpanel.Enabled = HasPrinterCheckBox.Checked
        ComPortComboBox.Enabled = usbDrawer.Checked
    End Sub

    ''' <summary>
    ''' usbDrawer has two handlers; both run on every change and set the same Enabled state.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged_1(sender As Object, e As EventArgs) Handles usbDrawer.CheckedChanged
        ComPortComboBox.Enabled = usbDrawer.Checked
        printerpanel.Enabled = HasPrinterCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Writes straight into row 0, so the alignment is saved with the next adapter Update and not
    ''' at the radio's data binding.
    ''' </summary>
    Private Sub logoleft_CheckedChanged(sender As Object, e As EventArgs) Handles logoleft.CheckedChanged
        If logoleft.Checked Then
            Me.SolvaRex.PrinterPrefs.Rows(0)("LogoAlign") = 0
        Else
            Me.SolvaRex.PrinterPrefs.Rows(0)("LogoAlign") = 1
        End If
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The image is only previewed here; savelogo defers the database write to the save button.
        If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            filedir = OpenFileDialog1.FileName
            LogoPixPictureBox.Load(OpenFileDialog1.FileName)
            savelogo = True
        End If
    End Sub


    Private Sub CheckBox1_CheckedChanged_2(sender As Object, e As EventArgs) Handles usbDrawer.CheckedChanged
        ComPortComboBox.Enabled = usbDrawer.Checked
    End Sub

    Private Sub HasPrinterCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles HasPrinterCheckBox.CheckedChanged

    End Sub

    Private Sub LogoHeightTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoHeightTextBox.TextChanged

    End Sub

#End Region

    Private Sub ApptFootTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApptFootTextBox.TextChanged

    End Sub

    Private Sub HasCashDrawerCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HasCashDrawerCheckBox.CheckedChanged

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' Refreshes the preview from the current form values without printing or opening the
        ' drawer.
        PrintReceipt(False)

    End Sub


End Class
End Namespace
