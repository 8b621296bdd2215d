' Drives the vendor, retail-category and retail-item screens against a fresh TestDatabase, with
' tests in the shared "Forms" collection so xUnit never runs them alongside each other. Each test
' seeds rows with Exec and opens a form, either shown directly or through RunModal. It then edits
' the form's bound DataSet or clicks its controls, and finally reads the stored rows back with SQL
' on the same database.
Imports System.Windows.Forms

' Retail stock, vendors, categories, back-bar use and barcode labels, on a fresh database.
<Collection("Forms")>
Public Class RetailTests

    ''' <summary>
    ''' No save button is pressed here, so the final check holds only if closing the form writes the
    ''' DataSet's deletions, edits and additions back to Vendor.
    ''' </summary>
    <Fact>
    Public Sub VendorScreenAddsEditsAndDeletesVendors()
        Using db As New TestDatabase()
            Exec("INSERT INTO Vendor (Name, Phone) VALUES (?, ?)", "Old Supply", "555-0100")
            Exec("INSERT INTO Vendor (Name, Phone) VALUES (?, ?)", "Nail Depot", "555-0101")
            Using f As New VendorContacts.VendorForm
                f.Show()
                ' Both seeded vendors must already be in the form's table after Show, which is
                ' what the count of 2 checks.
                Dim vendors As DataTable = CType(Member(f, "SolvaRex"), DataSet).Tables("Vendor")
                Assert.Equal(2, vendors.Rows.Count)
                ' Select returns an array of matches; indexing it with (0) throws if the seeded
                ' name is not found.
                vendors.Select("Name = 'Old Supply'")(0).Delete()
                vendors.Select("Name = 'Nail Depot'")(0)("Phone") = "555-0199"
                Dim row As DataRow = vendors.NewRow()
                row("Name") = "Beauty Wholesale"
                ' Email is set but never checked below; the new row has no Phone.
                row("Email") = "orders@example.com"
                vendors.Rows.Add(row)
                f.Close()
            End Using
            ' ORDER BY Vendor_ID fixes the group_concat order. Old Supply is gone, and Beauty
            ' Wholesale ends with a space because ifnull turns its missing phone into an empty
            ' string.
            Assert.Equal("Nail Depot 555-0199,Beauty Wholesale ", CStr(db.Scalar("SELECT group_concat(Name || ' ' || ifnull(Phone, '')) FROM (SELECT * FROM Vendor ORDER BY Vendor_ID)")))
        End Using
    End Sub

    ' Contacts as the main window opens it, with one vendor listed (seeded with its Yes/No columns set): "Add New
    ' Vendor", a name, Save, OK adds a vendor and leaves the first one as it was.
    <Fact>
    Public Sub ContactsAddNewVendorSavesASecondVendor()
        Using db As New TestDatabase()
            Exec("INSERT INTO Vendor (Name, OnRolodex, VendorListOnly) VALUES (?, 0, 0)", "Glow Supply")
            RunModal(New VendorContacts.VendorForm, Sub(w)
                                                        Dim f = CType(w, VendorContacts.VendorForm)
                                                        f.BindingNavigatorAddNewItem.PerformClick()
                                                        f.NameTextBox.Text = "Hair Depot"
                                                        ' Setting Text alone does not reach the data source
                                                        ' until validation, so WriteValue pushes the name
                                                        ' into the new row before Save.
                                                        f.NameTextBox.DataBindings("Text").WriteValue()
                                                        f.ButtonSave.PerformClick()
                                                        f.btnCancel.PerformClick()
                                                    End Sub)
            ' Ordering by Vendor_ID puts the seeded vendor first, proving it kept its name and
            ' that exactly one row was added.
            Assert.Equal("Glow Supply,Hair Depot", CStr(db.Scalar("SELECT group_concat(Name) FROM (SELECT Name FROM Vendor ORDER BY Vendor_ID)")))
        End Using
    End Sub

    ' Contacts: after Cancel (which reloads the vendors) an edit is still saved.
    <Fact>
    Public Sub ContactsSavesAnEditAfterCancel()
        Using db As New TestDatabase()
            Exec("INSERT INTO Vendor (Name, OnRolodex, VendorListOnly) VALUES (?, 0, 0)", "Glow Supply")
            RunModal(New VendorContacts.VendorForm, Sub(w)
                                                        Dim f = CType(w, VendorContacts.VendorForm)
                                                        f.ButtonCancel.PerformClick()
                                                        f.NameTextBox.Text = "Glow Supplies"
                                                        f.NameTextBox.DataBindings("Text").WriteValue()
                                                        f.ButtonSave.PerformClick()
                                                    End Sub)
            ' With group_concat over the whole table, a single "Glow Supplies" also proves that
            ' Save added no second row.
            Assert.Equal("Glow Supplies", CStr(db.Scalar("SELECT group_concat(Name) FROM Vendor")))
        End Using
    End Sub

    ' Contacts: a name typed into the box that keeps the focus reaches its vendor when the navigator moves on.
    <Fact>
    Public Sub ContactsKeepsTheTypedNameWhenTheNavigatorMoves()
        Using db As New TestDatabase()
            Exec("INSERT INTO Vendor (Name, OnRolodex, VendorListOnly) VALUES (?, 0, 0)", "Glow Supply")
            Exec("INSERT INTO Vendor (Name, OnRolodex, VendorListOnly) VALUES (?, 0, 0)", "Hair Depot")
            RunModal(New VendorContacts.VendorForm, Sub(w)
                                                        Dim f = CType(w, VendorContacts.VendorForm)
                                                        ' Focus plus DoEvents lets the box really hold the
                                                        ' focus before typing, so no validation fires first.
                                                        f.NameTextBox.Focus()
                                                        Application.DoEvents()
                                                        f.NameTextBox.Text = "Glow Supplies"
                                                        ' Unlike the other tests, no WriteValue is called;
                                                        ' the navigator's move is the only thing that can
                                                        ' commit the typed name.
                                                        f.BindingNavigatorMoveNextItem.PerformClick()
                                                    End Sub)
            ' Hair Depot staying unchanged shows the edit landed on the first vendor, not on the
            ' one the navigator moved to.
            Assert.Equal("Glow Supplies,Hair Depot", CStr(db.Scalar("SELECT group_concat(Name) FROM (SELECT Name FROM Vendor ORDER BY Vendor_ID)")))
        End Using
    End Sub

    <Fact>
    Public Sub RetailCategoriesAreAddedRenamedAndRemoved()
        Using db As New TestDatabase()
            Exec("INSERT INTO RetailCategory (RetailCategory) VALUES (?)", "Skin")
            Exec("INSERT INTO RetailCategory (RetailCategory) VALUES (?)", "Old")
            Using f As New RetailCategories.RetailCategoryForm
                f.Show()
                Dim cats As DataTable = CType(Member(f, "SolvaRex"), DataSet).Tables("RetailCategory")
                ' Rows(0) and Rows(1) rely on the table being filled in insertion order, so Skin
                ' is renamed and Old is deleted.
                cats.Rows(0)("RetailCategory") = "Skin care"
                cats.Rows(1).Delete()
                Dim row As DataRow = cats.NewRow()
                row("RetailCategory") = "Tools"
                cats.Rows.Add(row)
                ' The save runs through the form's OK_Button_Click handler rather than through a
                ' click on a button.
                Handler(f, "OK_Button_Click")
            End Using
            ' Old must be gone and Tools added after the renamed Skin care, in RetailCategory_UID
            ' order.
            Assert.Equal("Skin care,Tools", CStr(db.Scalar("SELECT group_concat(RetailCategory) FROM (SELECT RetailCategory FROM RetailCategory ORDER BY RetailCategory_UID)")))
        End Using
    End Sub

    <Fact>
    Public Sub ProductListOpensWithoutErrorsAndFetchesTheChosenDepartment()
        Using db As New TestDatabase()
            Exec("INSERT INTO Department_Table (Department_Name) VALUES (?)", "Hair")
            Exec("INSERT INTO Department_Table (Department_Name) VALUES (?)", "Nails")
            ' Department is stored as text; "1" and "2" pair Gel and Polish with the two
            ' departments in the order they were inserted.
            Exec("INSERT INTO Inventory (Retail_ID, Description, Department, Qty_On_Hand) VALUES (?, ?, ?, ?)", 5, "Gel", "1", 3)
            Exec("INSERT INTO Inventory (Retail_ID, Description, Department, Qty_On_Hand) VALUES (?, ?, ?, ?)", 6, "Polish", "2", 4)
            ' An error while the screen opens goes to Application.ThreadException (under Mono, with no handler, it ends
            ' the message loop of the next message box).
            Dim errors As New List(Of Exception)
            Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
            AddHandler Application.ThreadException, onError
            Try
                Using f As New RetailStock.RetailItemsForm
                    f.Show()
                    ' DoEvents runs the messages queued while the form loads, so any error raised
                    ' there reaches onError before the checks.
                    Application.DoEvents()
                    ' Choosing the second entry should make the form fetch that department's
                    ' items, which must include Polish.
                    CType(Member(f, "ComboBox1"), ComboBox).SelectedIndex = 1
                    Dim listed As DataTable = CType(Member(f, "SolvaRex1"), DataSet).Tables("Retail")
                    Assert.Contains("Polish", listed.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Description"))))
                    f.Close()
                End Using
            Finally
                ' The handler is removed in Finally because Application.ThreadException is shared,
                ' and a leftover handler would collect errors from later tests.
                RemoveHandler Application.ThreadException, onError
            End Try
            ' Checked only after the form is disposed and the handler removed, so errors raised
            ' while closing are counted too.
            Assert.Empty(errors)
        End Using
    End Sub

End Class
