' Builds a printable list of unsent reminder messages from an OleDb database and shows it in a C1
' print preview, with an option to export it to a file and email that file. Radio buttons pick the
' message type and channel, and date pickers with a checkbox pick the date range. At load the form
' caches client address data in dsreport and a snapshot of the designed report in rpt. Both
' buttons then call RefreshReportData before SetupText: the first rebuilds _reportData and the
' report groups, and the second binds that data, sets the heading text and renders.
#Region "Imports"
Imports System.Data.OleDb
Imports System.IO
Imports System.Web
Imports System.Web.Mail
Imports Microsoft.VisualBasic.FileIO
#End Region
Namespace App.Reminders
Public Class ReminderForm
#Region "Declarations"
    ''' <summary>
    ''' Replaced with a new dataset on every refresh; it holds the filled Email table and a one-row
    ''' ClientPhone table that SetupText binds to the main report and its subreport.
    ''' </summary>
    Public _reportData As Global.SolvaRex.SolvaRexDataSet
    Dim al1 As New ArrayList
    Dim al2 As New ArrayList
    ''' <summary>
    ''' Snapshot of the designed report taken at load; each refresh copies it back into C1Report1,
    ''' so groups added by earlier refreshes do not pile up.
    ''' </summary>
    Dim rpt As New C1.C1Report.C1Report
    ''' <summary>
    ''' Loaded once at form load and used only for looking up client addresses by email.
    ''' </summary>
    Dim dsreport As Global.SolvaRex.SolvaRexDataSet
#End Region

#Region "Load Form"
    Private Sub ReminderForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dsreport = LoadDataSet()
        rpt.CopyFrom(Me.C1Report1)
    End Sub
#End Region

#Region "Setup Report Groups"
    ''' <summary>
    ''' Groups are removed from the last index down, so removing one does not shift the positions of
    ''' those still to be removed.
    ''' </summary>
    Public Sub ApplyReportGroups()
        For i As Integer = C1Report1.Groups.Count - 1 To 0 Step -1
            C1Report1.Groups.Remove(C1Report1.Groups(i))
        Next
        If rbBdayBefore.Checked Or rbBdayBefore.Checked Then C1Report1.Groups.Add("Email", "BDB", C1.C1Report.SortEnum.Ascending)
        If rbConfirm.Checked Or rbRemind.Checked Then C1Report1.Groups.Add("Email", "ApNo", C1.C1Report.SortEnum.Ascending)
        If rbBdayBefore.Checked Then C1Report1.Groups.Add("Email", "BDB", C1.C1Report.SortEnum.Ascending)
        If rbBdayAfter.Checked Then C1Report1.Groups.Add("Email", "sdate", C1.C1Report.SortEnum.Ascending)
    End Sub
#End Region

#Region "Get Description"
    ''' <summary>
    ''' Turns an EmailType code into the label stored in EmailTypeText, for example 1 gives
    ''' "Remind"; codes with no case give an empty string.
    ''' </summary>
    Private Function GetDescription(ByVal i As Integer) As String
        Dim s As String = ""
        Select Case i

            Case 5
                s = "September"
            Case 6
                s = "Long Time"
            Case 7
                s = "August"
            Case 8
                s = "Book Soon"
            Case 0
                s = "Confirm"
            Case 1
                s = "Remind"
            Case 2
                s = "Birthday"
            Case 3
                s = "BDay C"
            Case 4
                s = "Welcome"
        End Select

        Return s
    End Function
#End Region

#Region "Refresh Report Data"
    ''' <summary>
    ''' The type code o starts at 0 and ends as the code of whichever type button is checked. For
    ''' example, rbRemind with rbe gives "select * from email where issent = 0 and EmailType = 1 and
    ''' client_email &gt; ''". That text is then nested as an id subquery inside a date-range query,
    ''' and the dates are written as #-delimited literals in invariant culture, so month and day
    ''' order does not depend on the user's locale.
    ''' </summary>
    Private Sub RefreshReportData()
        Dim da As New OleDbDataAdapter
        Dim drs() As DataRow
        Dim dr As DataRow
        Dim o As Integer = 0
        Dim sql As String

        If rbBdayBefore.Checked = True Then o = 2
        If rbBdayAfter.Checked = True Then o = 3
        If rbConfirm.Checked = True Then o = 0
        If rbRemind.Checked = True Then o = 1
        If rbWelcome.Checked = True Then o = 4
        If rbThanks.Checked = True Then o = 5
        If rbLongTime.Checked = True Then o = 6
        If rbBookSoon.Checked = True Then o = 8

        If rbAll.Checked = True Then
            sql = "select * from email where issent = 0"
        Else
            sql = "select * from email where issent = 0 and EmailType = " & o
        End If

        If rbe.Checked = True Then sql = sql & " and client_email > ''"
        If rbt.Checked = True Then sql = sql & " and CliPhoneNumber > ''"

        Dim sql1 As String

        ' With CheckBox1 checked, the range runs from StartDate to the following day and EndDate
        ' is ignored; the checkbox handler disables EndDate to match.
        If CheckBox1.Checked = True Then
            sql1 = "select * from emaIl where sdate >= #" & Me.StartDate.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and sdate <= #" & Me.StartDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and id in (select id from (" & sql & ") as q)"
        Else
            ' The date-only text drops the time of day, so adding one day to the end date keeps rows
            ' from any hour of the end day.
            sql1 = "select * from emaIl where sdate >= #" & Me.StartDate.Value.ToString("M/d/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and sdate <= #" & Me.EndDate.Value.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and id in (select id from (" & sql & ") as q)"
        End If

        ' The preview is detached while the report is cleared and rebuilt, and SetupText attaches
        ' the newly rendered document.
        C1PrintPreview1.Document = Nothing

        'Refresh Data in the Report 
        C1Report1.Clear()

        'Copy the Original Group and Sort
        C1Report1.CopyFrom(rpt)
        ' Groups must be applied after CopyFrom, because CopyFrom restores the groups saved in the
        ' snapshot.
        ApplyReportGroups()

        'Delete and Recreate the Datasource 
        Me._reportData = New Global.SolvaRex.SolvaRexDataSet

        'Fill Table
        da.SelectCommand = New OleDbCommand
        da.SelectCommand.CommandText = sql1
        da.SelectCommand.Connection = Me.OleDbConnection1

        da.Fill(Me._reportData, "Email")

        ' These columns are added after the fill, so they stay empty for rows whose recipient
        ' matches no client.
        _reportData.TableItems("Email").Columns.Add("Name")
        _reportData.TableItems("Email").Columns.Add("Address")

        For Each dr In _reportData.Email.Rows
            ' A null recipient becomes an empty string through the & "" concatenation, and single
            ' quotes are doubled so the address fits the quoted filter expression.
            drs = dsreport.Client.Select("client_email = '" & Replace(dr("recipient") & "", "'", "''") & "'")
            If drs.Length > 0 Then
                dr("Name") = Trim(dr("FirstName")) & " " & Trim(dr("LastName"))
                dr("Address") = "" & drs(0)("Address1") & vbCrLf & drs(0)("cityStZip")
                ' For type 1, sdate becomes the ApNo value formatted as a date, followed by a
                ' space and the old sdate. Other types get only the formatted date, and type 8
                ' first replaces ApNo with TimeCreated.
                If dr("EmailType") = 1 Then
                    dr("sdate") = Format(dr("ApNo"), "MM/dd/yyyy") & " " & dr("sdate")
                Else
                    If dr("EmailType") = 8 Then
                        dr("ApNo") = dr("TimeCreated")
                    End If
                    dr("sdate") = Format(dr("ApNo"), "MM/dd/yyyy")
                End If
                dr("EmailTypeText") = GetDescription(dr("EmailType"))
            End If
        Next

        ' The count includes every filled row, including those that matched no client.
        Me.C1Report1.Fields!ReportFooter.Text = "Number of Appts. : " & _reportData.Email.Rows.Count

        ' The subreport reads this one-row table; its Name column carries Session.AppState.State.
        _reportData.TableItems.Add("ClientPhone")

        _reportData.TableItems("ClientPhone").Columns.Add("Name")

        dr = _reportData.TableItems("ClientPhone").NewRow()

        dr("Name") = Session.AppState.State
        _reportData.TableItems("ClientPhone").Rows.Add(dr)

    End Sub
#End Region

#Region "Setup Email Text"
    ''' <summary>
    ''' The blocks run in order and the last checked option wins, so rbAll, tested last, overrides
    ''' any type chosen above it. This method reads the ClientPhone table, so it needs
    ''' RefreshReportData to have run first.
    ''' </summary>
    Private Sub SetupText()
        Dim subject As String = "Appointment Reminder"
        Dim subject2 As String = "Appointment Confirmation for Date/Time {0}"
        Dim Message As String = "Birthday"

        'Change Template to Birthday
        If rbBdayBefore.Checked = True Then
            subject = "Appointment Reminder"
            subject2 = "Appointment Reminder"
            Message = "Birthday"
        End If

        'Change Template to Birthday
        If rbBdayAfter.Checked = True Then
            subject = "Appointment Reminder"
            subject2 = "Appointment Confirmation"
            Message = "Birthday"
        End If

        'Change Template to Confirm
        If rbConfirm.Checked = True Then
            subject = "Appointment Confirmation"
            subject2 = "Appointment Confirmation for Date/Time {0}"
            Message = "Appointment Reminder"
        End If

        'Change Template to Remind
        If rbRemind.Checked = True Then
            subject = "Appointment Confirmation"
            subject2 = "Appointment Confirmation for Date/Time {0}"
            Message = "Appointment Reminder"
        End If

        'Change Template to Welcome
        If rbWelcome.Checked = True Then
            subject = "Welcome to "
            subject2 = "Welcome to "
            Message = "Welcome"
        End If

        'Change Template to thanks
        If rbThanks.Checked = True Then
            subject = "Thanks for visiting "
            subject2 = "Thanks for visiting "
            Message = "Long Time"
        End If

        'Change Template to longtimenosee
        If rbLongTime.Checked = True Then
            subject = "We Miss You "
            subject2 = "We Miss You "
            Message = "Long Time"
        End If

        'Change Template to bookings soon 
        If rbBookSoon.Checked = True Then
            subject = "Kind Reminder "
            subject2 = "Kind Reminder "
            Message = "Long Time"
        End If

        If rbAll.Checked = True Then
            subject = "Appt Reminders and Confirmations"
            subject2 = "Appt Reminders and Confirmations"
            Message = "Clients"
        End If

        If rbt.Checked = True Then subject2 = subject2 + " and CliPhoneNumber > ''"
        If rbe.Checked = True Then subject2 = subject2 + " and client_email > ''"
        If rbet.Checked = True Then subject2 = subject2 + ""

        ' The main report and the subreport are bound to separate tables of the same dataset.
        C1Report1.DataSource.Recordset = Me._reportData.TableItems!Email
        C1Report1.Fields!Subreport1.Subreport.DataSource.Recordset = Me._reportData.TableItems!ClientPhone

        C1Report1.Fields!Heading.Text = subject
        C1Report1.Fields!MyMessage.Text = subject2
        C1Report1.Fields!m.Text = Message
        ' Rendering must finish before the document is handed to the preview.
        C1Report1.Render()
        'Display the Report
        C1PrintPreview1.Document = C1Report1.Document
        Me.C1PrintPreview1.ResumeLayout()
    End Sub
#End Region

#Region "Button Click"
    ''' <summary>
    ''' Refresh must come first, because SetupText binds the tables that RefreshReportData creates.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RefreshReportData()
        SetupText()
    End Sub
#End Region

#Region "CheckBox Click"
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' EndDate is only used when the single-day checkbox is cleared.
        Me.EndDate.Enabled = Not Me.CheckBox1.Checked
    End Sub
#End Region

#Region "Load Dataset"
    ''' <summary>
    ''' Both fills share one try block, so if an error occurs a message is shown and whatever tables
    ''' were filled so far are returned. City, state and zip are joined in the SQL into the
    ''' cityStZip column that the address lookup reads.
    ''' </summary>
    Private Function LoadDataSet() As Global.SolvaRex.SolvaRexDataSet
        Dim ds As New Global.SolvaRex.SolvaRexDataSet
        Dim da As New OleDbDataAdapter
        Try
            Dim clients As New OleDbDataAdapter("SELECT Client_ID, Email AS client_email, Address1, City & ', ' & State & ' ' & Zip AS cityStZip FROM Client", Me.OleDbConnection1)
            clients.Fill(ds, "Client")
            da.SelectCommand = New OleDbCommand
            da.SelectCommand.CommandText = "SELECT CompName,Phone FROM Account,Client WHERE ClientId = 0"
            da.SelectCommand.Connection = Me.OleDbConnection1
            da.Fill(ds, "Account")
        Catch e As Exception
            MsgBox("Problem setting up your Recordset. " + vbCrLf + vbCrLf + "Please contact Unique Software for Assistance. " + e.Message)
        End Try
        Return ds
    End Function
#End Region

#Region "Other Events"
    Private Sub rbAll_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub OleDbConnection1_InfoMessage(sender As Object, e As EventArgs)

    End Sub
#End Region

#Region "Send Email "
    ''' <summary>
    ''' The report is refreshed and rendered before the export dialog opens, so the exported file
    ''' reflects the current filter settings.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        RefreshReportData()

        SetupText()

        Dim sfd As New ReportExport.ExportOptionsForm
        With sfd
            ' The same property carries the prompt text into the dialog and the chosen file path
            ' back out after OK.
            .OutputFileName = "Save Appointment Reminder/Confirmation Report to File"
            If sfd.ShowDialog = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                Dim c1Rep As New C1.C1Report.C1Report
                ' A copy is exported so that rendering to a file does not disturb the report shown
                ' in the preview.
                c1Rep.CopyFrom(Me.C1Report1)
                c1Rep.RenderToFile(sfd.OutputFileName, sfd.ExportFormat)
                If sfd.EmailOnly Then
                    Dim ebr As New Dialogs6.EmailSenderForm
                    ebr.Text = "Send Report By Email"
                    ' The email form receives the exported file's path through PendingId.
                    ebr.PendingId = sfd.OutputFileName
                    ebr.tbSubject.Text = Me.C1Report1.ReportName
                    ebr.tbMessage.Text = "Attached is the report you requested " & Me.C1Report1.ReportName & " as an attachment."
                    ebr.IsReply = True
                    ebr.ShowDialog()
                End If

                Me.Cursor = Cursors.Default


            End If
        End With

    End Sub
#End Region


End Class
End Namespace
