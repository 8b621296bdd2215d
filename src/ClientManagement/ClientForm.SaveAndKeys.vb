' Handles saving and closing the client form, keyboard navigation, and loading the parent and
' referral client lists. The Cancel button commits pending binding edits through ClientAdapter and
' closes the form. A new client gets today's date in any empty Firstin, and its ID goes into
' session state. Enter acts as Tab in most fields, but in the validation date field it jumps to
' the second tab and loads transactions. ParentAdapter fills parentDS and ReferredDS, which
' ResetReferralData reloads with placeholder rows whose Client_ID is 0.
Imports System.Data.OleDb
Imports SolvaRex

Namespace ClientManagement
Partial Public Class ClientForm
    Inherits System.Windows.Forms.Form

    Public WithEvents NewApptReportoldPos58 As C1.C1Report.C1Report
    Public WithEvents NextApptReportPOS58 As C1.C1Report.C1Report
    Public WithEvents NewApptReportoldPos582 As C1.C1Report.C1Report
    Public WithEvents NextApptReportPOS582 As C1.C1Report.C1Report

#Region " OK to Save "
    ''' <summary>
    ''' Although named SaveAndClose, this handles btnCancel. When flag 920 is off, nothing is saved
    ''' and the form stays open.
    ''' </summary>
    Private Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim i As Integer
        If Localization.ResourceStrings.GetFlag(920) Then
            'Set Date to bypass work
            If IsAddingClient Then
                BindingParent.EndEdit()
                Dim row As SolvaRexDataSet.ClientRow
                For Each row In mCerts.Client.Rows
                    ' Only null Firstin values are stamped, so existing dates are kept.
                    If row.IsFirstinNull() Then row.Firstin = Today
                Next
                i = ClientAdapter.Update(mCerts)
                ' Update returns the number of rows written. When it is positive, the new client's
                ' ID is read from Client_IDTextBox as an integer.
                If i > 0 Then
                    Session.AppState.IsDemo = True
                    Session.AppState.Warnings = CInt(Client_IDTextBox.Text)
                Else
                    Session.AppState.Warnings = 0
                End If
            Else
                ' For an existing client, a click from another tab only switches back to the first
                ' tab. A second click saves and closes.
                If TabControl1.SelectedIndex <> 0 Then
                    TabControl1.SelectedIndex = 0
                    Exit Sub
                End If
                BindingParent.EndEdit()
                i = ClientAdapter.Update(mCerts)
            End If
            Me.Close()
        End If

    End Sub

#End Region

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Mono validates every bound box on close, and an empty one bound to a number column (a client with no point
        ' balance) cancels it.
        e.Cancel = False
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
#Region " Tab Key Behavior "
    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        If Localization.ResourceStrings.GetFlag(924) Then
        Else
            ' While tb_fname is active, Enter is not remapped and keeps its default behaviour.
            If Me.ActiveControl.Name <> "tb_fname" Then
                ' Keys.Enter is 13, the same code as the carriage-return character that Enter
                ' produces.
                If Asc(e.KeyChar) = Keys.Enter Then
                    e.Handled = True

                    If Me.ActiveControl.Name = "Validation_Date_TextBox" Then
                        ' Steps back one record unless _lastPosition is the last index. For
                        ' example, with Count 5 and _lastPosition 4, there is no move.
                        If _lastPosition <> BindingParent.Count - 1 Then BindingParent.MovePrevious()
                        TabControl1.SelectedIndex = 1
                        Label1.Focus()
                        LoadTransactions()
                    Else
                        ' In every other field, Enter moves focus forward as Tab would.
                        Me.ProcessDialogKey(Keys.Tab)
                    End If
                End If
            End If
        End If


    End Sub

#End Region


    ''' <summary>
    ''' Loads the rows whose ParentID equals FamID, treating a null ParentID as 0. It returns True
    ''' only if every such row, other than FamID itself, has ParentID 0. So any other row makes it
    ''' False unless FamID is 0, and no rows gives True.
    ''' </summary>
    Private Function IsRootClient(ByVal FamID As Integer) As Boolean
        Dim Adapter As OleDbDataAdapter
        Dim RT As Boolean = True
        Dim LclDS As New SolvaRexDataSet
        Adapter = New OleDbDataAdapter("SELECT * From Client WHERE ParentID = " & FamID, Session.AppState.SecondaryConnection)
        Adapter.Fill(LclDS, "Client")
        If LclDS.Client.Rows.Count > 0 Then
            For Each dr As SolvaRexDataSet.ClientRow In LclDS.Client.Rows
                If dr.IsParentIDNull() Then
                    dr.ParentID = 0
                End If
                If dr.Client_ID = FamID Then

                Else
                    RT = RT And dr.ParentID = 0
                End If
            Next
        End If
        Return RT
    End Function

    Private Sub LoadParentClient(ByVal PID As Object)
        Dim Rw As SolvaRexDataSet.ClientRow
        Dim drw As SolvaRexDataSet.ClientRow() = parentDS.Client.Select("Client_ID=" & CInt(PID))

        ' The database is queried only when parentDS lacks the row. The result is merged into both
        ' datasets so both lists can show it.
        If drw.Length = 0 Then
            Dim tmpDS As New SolvaRexDataSet
            ParentAdapter.SelectCommand.CommandText = "SELECT * From Client WHERE Client_ID=" & CInt(PID)
            ParentAdapter.Fill(tmpDS)
            parentDS.Merge(tmpDS.Client)
            ReferredDS.Merge(tmpDS.Client)
        End If
    End Sub
    Private Sub ResetReferralData()
        If Localization.ResourceStrings.GetFlag(928) Then

            ' Clearing before each fill stops rows from being duplicated.
            parentDS.Clear()
            ParentAdapter.SelectCommand.CommandText = "SELECT * from Client ORDER BY Lname"
            ParentAdapter.Fill(parentDS)

            ReferredDS.Clear()
            ' The copy is taken before any placeholder is added, so each dataset gets only its own
            ' ID-0 row: "Add New Client" for parents and "No Referral" for referrals.
            ReferredDS.Merge(parentDS.Client)
            Dim drg As SolvaRexDataSet.ClientRow = parentDS.Client.NewClientRow
            drg.FullName = "  //Add New Client//"
            drg.Client_ID = 0
            Call parentDS.Client.AddClientRow(drg)

            drg = ReferredDS.Client.NewClientRow
            drg.FullName = "  //No Referral//"
            drg.Client_ID = 0
            Call ReferredDS.Client.AddClientRow(drg)
        End If
    End Sub

End Class
End Namespace
