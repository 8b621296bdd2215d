' Lets the user filter inventory rows by department or by manufacturer, tick rows, and then mark
' the ticked items inactive or flag them as deleted in the Inventory table. On load, the two
' filter combo boxes are filled from lookup queries. Each combo's selection builds a query, stores
' it in ReloadString and loads the results into the Retail table of SolvaRex1. The check-all,
' uncheck, inactive and delete handlers all work on those Retail rows, and the two update handlers
' rerun ReloadString afterwards so the list shows the new database state.
Imports DataAccess
Imports SolvaRex

Namespace RetailStock
Public Class RetailItemsForm
''' <summary>
''' Holds the last filter query run by either combo; the update handlers reuse it to refresh with
''' the same filter.
''' </summary>
Private ReloadString As String = ""
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Clearing first keeps rows from the previous filter from staying alongside the newly
        ' merged results.
        SolvaRex1.Retail.Clear()
        ' Prefixing "0" turns a missing selection into 0 and leaves a real ID unchanged: a value
        ' of 12 gives "012", which CInt turns into 12.
        ReloadString = "Select Inventory.Retail_ID,MFG_ID,Vendor,Inventory.Description,Inventory.Department,Qty_On_Hand, Inactive from Inventory where Inventory.Department=" & CInt("0" & ComboBox1.SelectedValue)
        SolvaRex1.Merge(DatabaseHelper.FillPbDataSet(ReloadString, "Retail"))

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        SolvaRex1.Retail.Clear()
        ReloadString = "Select Inventory.Retail_ID,MFG_ID,Vendor,Inventory.Description,Inventory.Department,Qty_On_Hand, Inactive from Inventory where Inventory.MFG_ID=" & CInt("0" & ComboBox2.SelectedValue) & " Order By  MFG_ID"
        SolvaRex1.Merge(DatabaseHelper.FillPbDataSet(ReloadString, "Retail"))

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub OnnewData(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both lookup queries load into a table named Inventory, each in its own dataset, so the
        ' two combos bind to separate tables.
        SolvaRex2.Merge(DatabaseHelper.FillPbDataSet("Select  Department_ID, Department_Name from Department_Table", "Inventory"))
        SolvaRex3.Merge(DatabaseHelper.FillPbDataSet("Select  MFG_ID, MFG_Table.MFG_Name from MFG_Table  Order By  MFG_ID", "Inventory"))
        ComboBox1.DataSource = SolvaRex2.Tables("Inventory")
        ComboBox2.DataSource = SolvaRex3.Tables("Inventory")

        ' Clears the selection made by binding, so no filter is chosen until the user picks one.
        ComboBox1.SelectedIndex = -1
        ComboBox2.SelectedIndex = -1
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        ' Only the combo that matches the checked radio button is enabled.
        ComboBox1.Enabled = RadioButton1.Checked
        ComboBox2.Enabled = RadioButton2.Checked


    End Sub




    Private Sub btnCheckall(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim trow As SolvaRexDataSet.RetailRow
        For Each trow In SolvaRex1.Retail.Rows

            trow.Checked = True

        Next

    End Sub

    Private Sub btnCheck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim trow As SolvaRexDataSet.RetailRow
        For Each trow In SolvaRex1.Retail.Rows
            trow.Checked = False
        Next

    End Sub

    Private Sub btnInactive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInactive.Click

        Dim trow As SolvaRexDataSet.RetailRow
        If MsgBox("Mark All Checked Records Inactive?", MsgBoxStyle.YesNo) = vbYes Then
            For Each trow In SolvaRex1.Retail.Rows
                ' Each checked row gets its own UPDATE; unchecked rows are left untouched.
                If trow.Checked = True Then
                    DatabaseHelper.TryExecuteCommand("Update Inventory Set Inactive=1  where Retail_ID=" & trow.Retail_ID)
                End If
            Next
            SolvaRex1.Retail.Clear()
            SolvaRex1.Merge(DatabaseHelper.FillPbDataSet(ReloadString, "Retail"))
        End If
    End Sub

    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click

        Dim trow As SolvaRexDataSet.RetailRow
        ' Both prompts must be answered Yes.
        If MsgBox("Delete all checked Product Records?", MsgBoxStyle.YesNo) = vbYes Then
            If MsgBox("I am sure delete all the selected files ?", MsgBoxStyle.YesNo) = vbYes Then
                For Each trow In SolvaRex1.Retail.Rows
                    If trow.Checked = True Then
                        ' Rows stay in the table; only their REMARKS column is set to 'Deleted'.
                        DatabaseHelper.TryExecuteCommand("Update Inventory Set Inventory.REMARKS='Deleted'  where Retail_ID=" & trow.Retail_ID)
                    End If
                Next
                SolvaRex1.Retail.Clear()
                SolvaRex1.Merge(DatabaseHelper.FillPbDataSet(ReloadString, "Retail"))
            End If
        End If
    End Sub
End Class
End Namespace
