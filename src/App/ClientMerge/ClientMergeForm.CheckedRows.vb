' Loads inactive-client candidates into the form's shared SolvaRex.Client table, lets the user
' check or uncheck them, and runs a per-client database command on the checked ones.
' DeactivateButton_Click must run first: it picks a query from the selected InactiveRb option,
' computes FullName and IsAccount for each row and replaces the table's contents. CheckAllRows and
' UncheckAllRows only flip the checked flag. ProcessCheckedRows then reads the same radio buttons
' to pick the command, so changing options between loading and processing changes which command
' runs.
Imports System.Data
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports System.Net.Mail
Imports System.Text
Imports System.Web
Imports System.Math

Namespace App.ClientMerge
Partial Public Class ClientMergeForm
    Inherits System.Windows.Forms.Form

    Private Sub ProcessCheckedRows(ByVal e As Object, ByVal s As EventArgs) Handles cmdDeactivate.Click
        ' This exits when the condition is false, which is the opposite sense to the check in
        ' DeactivateButton_Click.
        If Not Localization.ResourceStrings.CheckCondition(1116) Then Exit Sub
        Dim dr As Global.SolvaRex.SolvaRexDataSet.ClientRow
        For Each dr In SolvaRex.Client.Rows
            ' Excluded rows are forced back to unchecked before the test, so CheckAllRows can
            ' never send them a command.
            If dr.IsExcluded() Then dr.checked = False
            If dr.checked = True Then
                ' Options 1 and 3 use a command that embeds the current time, formatted by a
                ' resource pattern, before the client ID; every other option uses a command built
                ' from resource text and the ID only.
                If InactiveRb3.Checked = True Or InactiveRb1.Checked = True Then
                    Global.DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(193484) & Format(Now, Localization.ResourceStrings.GetString(131056)) & Localization.ResourceStrings.GetString(193580) & dr.Client_ID)
                Else
                    Global.DataAccess.DatabaseHelper.TryExecuteCommand(Localization.ResourceStrings.GetString(193618) & dr.Client_ID)
                End If
            End If
        Next
        ' Emptying the table after the loop stops processed rows from being sent again, so the
        ' list has to be reloaded with Button15.
        SolvaRex.Client.Clear()
    End Sub

    Private Sub CheckAllRows(ByVal e As Object, ByVal s As EventArgs) Handles Button13.Click
        Dim dr As Global.SolvaRex.SolvaRexDataSet.ClientRow
        For Each dr In SolvaRex.Client.Rows
            dr.checked = True
        Next
    End Sub

    Private Sub UncheckAllRows(ByVal e As Object, ByVal s As EventArgs) Handles Button12.Click
        Dim dr As Global.SolvaRex.SolvaRexDataSet.ClientRow
        For Each dr In SolvaRex.Client.Rows
            dr.checked = False
        Next

    End Sub

    Private Sub DeactivateButton_Click(ByVal e As Object, ByVal s As EventArgs) Handles Button15.Click
        If Localization.ResourceStrings.CheckCondition(1112) Then Exit Sub
        Cursor = Cursors.WaitCursor

        Dim dr As Global.SolvaRex.SolvaRexDataSet.ClientRow
        Dim instr As String = ""
        ' Clearing first makes the Merge below replace the list rather than add to the rows
        ' already shown.
        SolvaRex.Client.Clear()
        ' The caption is reset to its default here; options 2, 4 and 5 overwrite it below.
        cmdDeactivate.Text = Localization.ResourceStrings.GetString(185628)
        ' Each option is tested separately, so if several are checked the last matching block sets
        ' instr; if none is checked, instr stays empty.
        If InactiveRb1.Checked Then
            instr = Localization.ResourceStrings.GetString(192860)
            instr &= Localization.ResourceStrings.GetString(192956) & Format(InactiveDateTimePicker1.Value, Localization.ResourceStrings.GetString(24666)) & Localization.ResourceStrings.GetString(26326)
            instr &= Localization.ResourceStrings.GetString(101564)
        End If
        If InactiveRb2.Checked Then
            instr = Localization.ResourceStrings.GetString(192980)
            instr &= Localization.ResourceStrings.GetString(193074) & Format(InactiveDateTimePicker1.Value, Localization.ResourceStrings.GetString(24666)) & Localization.ResourceStrings.GetString(26326)
            instr &= Localization.ResourceStrings.GetString(101564)
            cmdDeactivate.Text = Localization.ResourceStrings.GetString(193110)
        End If
        If InactiveRb3.Checked Then
            instr = Localization.ResourceStrings.GetString(193152)
            instr &= Localization.ResourceStrings.GetString(193240)
        End If
        If InactiveRb4.Checked Then
            instr = Localization.ResourceStrings.GetString(193314)
            instr &= Localization.ResourceStrings.GetString(193240)
            cmdDeactivate.Text = Localization.ResourceStrings.GetString(193110)
        End If
        If InactiveRb5.Checked Then
            instr = Localization.ResourceStrings.GetString(192980)
            ' Option 5 brackets the picked date with the day before and the day after; for
            ' example, picking the 10th builds the bounds from the 9th and the 11th.
            instr &= Localization.ResourceStrings.GetString(193400) & Format(InactiveDateTimePicker1.Value.AddDays(-1), Localization.ResourceStrings.GetString(24666)) & Localization.ResourceStrings.GetString(193434)
            instr &= Localization.ResourceStrings.GetString(193450) & Format(InactiveDateTimePicker1.Value.AddDays(1), Localization.ResourceStrings.GetString(24666)) & Localization.ResourceStrings.GetString(26326)
            instr &= Localization.ResourceStrings.GetString(101564)
            cmdDeactivate.Text = Localization.ResourceStrings.GetString(193110)
        End If
        Dim x As New Global.SolvaRex.SolvaRexDataSet()
        ' Merging into a new typed dataset gives typed ClientRow access to the rows returned by
        ' the query.
        x.Merge(Global.DataAccess.DatabaseHelper.FillPbDataSet(instr, Localization.ResourceStrings.GetString(1960)))
        SetProgressMaximum(x.Client.Rows.Count)
        For Each dr In x.Client.Rows
            dr.FullName = dr.Lname & Localization.ResourceStrings.GetString(24690) & dr.Fname
            ' A client counts as having an account when at least one matching record exists for
            ' its ID.
            dr.IsAccount = Global.DataAccess.DatabaseHelper.CountRecords(Localization.ResourceStrings.GetString(177178), Localization.ResourceStrings.GetString(64876) & dr.Client_ID) > 0
            If InactiveRb1.Checked = True Then
                If dr.IsAccount Then dr.Delete()
            End If
            IncrementProgress()
        Next
        ' This commits the computed FullName and IsAccount values and drops the rows that option 1
        ' marked as deleted before they reach the form's table.
        x.AcceptChanges()
        SolvaRex.Merge(x.Client)
        ' Setting the maximum to zero resets the progress bar after the loop.
        SetProgressMaximum(0)
        ' The count is taken after the merge, so it leaves out the rows that option 1 deleted.
        InActiveCount.Text = Localization.ResourceStrings.GetString(65050) & SolvaRex.Client.Rows.Count
        Cursor = Cursors.Default

    End Sub
End Class
End Namespace
