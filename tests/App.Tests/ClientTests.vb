' Drives the program's client screens end to end: each test opens a fresh TestDatabase, seeds rows
' with db.Scalar, shows a form, works its controls or runs its named handlers, then checks both
' the controls and the rows left in the database. A modal box or dialog would block the test, so
' Answer and OnDialog start a 50 ms Windows Forms timer before the click that opens it. The
' timer's ticks run inside the dialog's own message loop and press a button or act on the dialog.
' Text typed in a bound box reaches its data row only when the binding writes it, so most tests
' call WriteValue before saving, or move focus and leave the screen to commit it. Being in the
' "Forms" collection, these tests run one after another with the others in it.
Imports System.Windows.Forms

' Clients: the client file, quick add, picker and loyalty search, client types, points, merge, purge,
' appointment e-mails and the date picker, through the program's own forms on a fresh database.
<Collection("Forms")>
Public Class ClientTests

    ' Answers every message box the screen raises with the given button, as a person would.
    Private Shared Function Answer(result As DialogResult) As Timer
        ' Being a Windows Forms timer, its Tick runs on the UI thread and still fires while a
        ' modal box's ShowDialog loop pumps messages; the caller holds it in a Using block, and
        ' disposing it stops the ticks.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied to a list first, because clicking a
                               ' button or closing a window changes Application.OpenForms while
                               ' the loop walks it.
                               For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not w.Modal Then Continue For
                                   ' A button matches either by its DialogResult or by its text,
                                   ' with the mnemonic & removed, equal to the enum's name, so a
                                   ' button captioned "&Yes" is found for DialogResult.Yes.
                                   Dim b = w.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.DialogResult = result OrElse x.Text.Replace("&", "") = result.ToString())
                                   ' A modal window with no matching button is closed instead, so
                                   ' an unexpected box does not hang the test; the timer is never
                                   ' stopped here and answers every later box too.
                                   If b IsNot Nothing Then b.PerformClick() Else w.Close()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ' The birthday is picked under a culture that reads dates day-first: it keeps its month and day whatever the culture.
    <Fact>
    Public Sub ClientFileShowsTheClientAndSavesAnEdit()
        Using db As New TestDatabase()
            ' Client 5 has an employee and client 6 none; the last assertion checks that saving
            ' client 6 leaves client 5's Emp_ID and EmpName as seeded.
            db.Scalar("INSERT INTO Employee (Emp_ID, Name) VALUES (3, 'Sue')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, Emp_ID, EmpName) VALUES (5, 'Ann', 'Lee', 3, 'Sue')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (6, 'Bob', 'Ray')")
            Using f As New ClientManagement.ClientForm()
                f.ClientID = 6
                f.Show()
                ' Both seeded clients are loaded into the Client table even with ClientID set,
                ' while the id box shows client 6.
                Assert.Equal(2, f.mCerts.Tables("Client").Rows.Count)
                Assert.Equal("6", f.Client_IDTextBox.Text)
                f.tbFname.Text = "Robert"
                ' WriteValue pushes the typed text into the bound row at once, so the test does
                ' not rely on a focus change to commit it.
                f.tbFname.DataBindings("Text").WriteValue()
                ' Month index 3 and day index 7 are expected to give month 3, day 7 of year 2000
                ' in the assertion below: the indexes map straight to the month and day numbers.
                f.bMonth.SelectedIndex = 3
                InCulture("en-GB", Sub() f.BDay.SelectedIndex = 7)
                Handler(f, "SaveClientChanges")
                Assert.Equal("Robert Ray", CStr(db.Scalar("SELECT FullName FROM Client WHERE Client_ID = 6")))
                Assert.Equal(New Date(2000, 3, 7), CDate(db.Scalar("SELECT BirthDate FROM Client WHERE Client_ID = 6")))
                ' Changing only the month to index 4 moves the stored date to month 4 and keeps
                ' the day 7 picked earlier.
                InCulture("en-GB", Sub() f.bMonth.SelectedIndex = 4)
                Handler(f, "SaveClientChanges")
                Assert.Equal(New Date(2000, 4, 7), CDate(db.Scalar("SELECT BirthDate FROM Client WHERE Client_ID = 6")))
                Assert.Equal(6, Session.AppState.Warnings)
                Assert.Equal("3 Sue", CStr(db.Scalar("SELECT Emp_ID || ' ' || EmpName FROM Client WHERE Client_ID = 5")))
            End Using
        End Using
    End Sub

    ' A loyalty card already held by another client is refused: the box goes back to the client's own card.
    <Fact>
    Public Sub ClientFileRefusesAnotherClientsLoyaltyCard()
        Using db As New TestDatabase()
            ' Client 5 holds card a0001 and client 6 holds b0002; the test types client 5's card
            ' into client 6's file.
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, FullName, Loyalty) VALUES (5, 'Ann', 'Lee', 'Ann Lee', 'a0001')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, Loyalty) VALUES (6, 'Bob', 'Ray', 'b0002')")
            Using f As New ClientManagement.ClientForm()
                f.ClientID = 6
                f.Show()
                ' The handler named OnLoyaltyEnter is run before the text changes, in the order
                ' entering the box would cause, so b0002 is the card the box is expected to return
                ' to.
                Handler(f, "OnLoyaltyEnter")
                f.LoyaltyTextBox.Text = "a0001"
                ' Answer presses OK on the refusal box, which would otherwise block
                ' ValidateLoyaltyNumber; End Using disposes the timer and stops it.
                Using Answer(DialogResult.OK)
                    Handler(f, "ValidateLoyaltyNumber")
                End Using
                Assert.Equal("b0002", f.LoyaltyTextBox.Text)
            End Using
        End Using
    End Sub

    ' A client added in the client file (the navigator's Add) takes the database's key, so a later edit of it is saved
    ' (the soft-deleted client 7 is not in the list, so the next number there is not the database's).
    <Fact>
    Public Sub ClientFileAddsAClientAndSavesALaterEdit()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            ' Client 7 has InvClient 0 and is left out of the form's list, which holds only client
            ' 5; the list alone would suggest 6 as the next key, while the database's next is 8,
            ' the key the final query looks up.
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, InvClient) VALUES (7, 'Old', 'One', 0)")
            Using f As New ClientManagement.ClientForm()
                f.Show()
                ' Add starts the new row before any text is typed, so the names below are written
                ' into it.
                f.BindingNavigatorAddNewItem.PerformClick()
                f.tbFname.Text = "Cara"
                f.tblname.Text = "Moss"
                f.tbFname.DataBindings("Text").WriteValue()
                f.tblname.DataBindings("Text").WriteValue()
                ' The first save inserts the row; the second must update that same row, which the
                ' final query finds only if the row took key 8 from the database.
                Handler(f, "SaveClientChanges")
                f.tbFname.Text = "Carla"
                f.tbFname.DataBindings("Text").WriteValue()
                Handler(f, "SaveClientChanges")
                Assert.Equal("Carla Moss", CStr(db.Scalar("SELECT FullName FROM Client WHERE Client_ID = 8")))
            End Using
        End Using
    End Sub

    ' The booking screen's new client (the client file opened to add one): the save closes it and hands the key back.
    <Fact>
    Public Sub ClientFileOpenedToAddHandsTheNewKeyBack()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, InvClient) VALUES (7, 'Old', 'One', 0)")
            ' IsDemo is cleared here so the assertion after the save shows that the save set it.
            Session.AppState.IsDemo = False
            Using f As New ClientManagement.ClientForm()
                ' IsAddingClient opens the form on an empty new client instead of a listed one, as
                ' the empty first-name box confirms.
                f.IsAddingClient = True
                f.Show()
                Assert.Equal("", f.tbFname.Text)
                f.tbFname.Text = "Cara"
                f.tblname.Text = "Moss"
                f.tbFname.DataBindings("Text").WriteValue()
                f.tblname.DataBindings("Text").WriteValue()
                ' OK saves and hides the form; the new client gets key 8 because the soft-deleted
                ' client 7 holds the highest existing key, as in the test above.
                f.btnOK.PerformClick()
                Assert.False(f.Visible)
                Assert.True(Session.AppState.IsDemo)
                Assert.Equal(8, Session.AppState.Warnings)
                Assert.Equal("Cara Moss", CStr(db.Scalar("SELECT FullName FROM Client WHERE Client_ID = 8")))
            End Using
        End Using
    End Sub

    ' Add Record, with a name typed over the client shown, starts a new client (shown under its name once saved); the
    ' client shown before keeps its name.
    <Fact>
    Public Sub ClientFileAddRecordStartsANewClient()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Using f As New ClientManagement.ClientForm()
                f.Show()
                ' ToolStripButton1 is the Add Record button; the empty first-name box after the
                ' click shows a blank client on screen.
                f.ToolStripButton1.PerformClick()
                Assert.Equal("", f.tbFname.Text)
                f.tbFname.Text = "Cara"
                f.tblname.Text = "Moss"
                f.tbFname.DataBindings("Text").WriteValue()
                f.tblname.DataBindings("Text").WriteValue()
                f.btnOK.PerformClick()
                Assert.Equal("Cara Moss", f.FullNameLabel1.Text)
                ' group_concat joins every client's first and last name with |, so the expected
                ' text shows client 5 still named Ann Lee and one other client, Cara Moss, added.
                Assert.Equal("Ann Lee|Cara Moss", CStr(db.Scalar("SELECT group_concat(Fname || ' ' || Lname, '|') FROM Client")))
            End Using
        End Using
    End Sub

    ' A client saved with no last name keeps its full name: Jet's & in the save takes the Null as empty text.
    <Fact>
    Public Sub ClientFileSavesTheFullNameOfAClientWithNoLastName()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Using f As New ClientManagement.ClientForm()
                f.Show()
                f.ToolStripButton1.PerformClick()
                ' Only the first name is typed and written, so Lname stays Null in the new row.
                f.tbFname.Text = "Cara"
                f.tbFname.DataBindings("Text").WriteValue()
                f.btnOK.PerformClick()
                ' The expected FullName is the first name alone, with no trailing space and no
                ' Null result from joining the missing last name.
                Assert.Equal("Cara", CStr(db.Scalar("SELECT FullName FROM Client WHERE Fname = 'Cara'")))
            End Using
        End Using
    End Sub

    ' Acts once on the first open dialog of type T (a modal dialog the screen opens), as a person would.
    Private Shared Function OnDialog(Of T As Form)(act As Action(Of T)) As Timer
        ' Unlike Answer, this timer looks only for a dialog of type T, modal or not, and stops
        ' after its first match.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                If d Is Nothing Then Exit Sub
                                ' The timer is stopped before act runs: act may open a modal loop
                                ' of its own, such as a click that shows a box, in which a further
                                ' tick would find the same dialog and act a second time.
                                tm.Stop()
                                act(d)
                            End Sub
        tm.Start()
        Return tm
    End Function

    ' The navigator's Next shows the next client's history, visits, purchases and pictures (Mono raises CurrentChanged
    ' before the id box holds the new row).
    <Fact>
    Public Sub ClientFileNavigatorShowsTheNextClientsHistory()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (6, 'Bob', 'Ray')")
            ' Client 5 has one ticket with one line and one picture, client 6 none, so every count
            ' must drop to zero after the move.
            db.Scalar("INSERT INTO Txn (TxnID, Client_ID, Txndate, AmountTendered) VALUES (1, 5, '2024-03-01 10:00:00', 30)")
            db.Scalar("INSERT INTO TxnLine (Client_ID, TxnID, ItemType, Amount) VALUES (5, 1, 0, 30)")
            db.Scalar("INSERT INTO ClientPix (Client_ID) VALUES (5)")
            Using f As New ClientManagement.ClientForm()
                f.Show()
                Assert.Equal(1, f.mCerts.Transactions.Rows.Count)
                f.BindingNavigatorMoveNextItem.PerformClick()
                Assert.Equal("6", f.Client_IDTextBox.Text)
                Assert.Equal(0, f.mCerts.Transactions.Rows.Count)
                ' The visit and purchase boxes are refreshed for client 6 as well: zero visits,
                ' and purchases of 0.00 formatted with two decimals.
                Assert.Equal("0", f.tbVisits.Text)
                Assert.Equal("0.00", f.tbPurchases.Text)
                Assert.Equal(0, f.mCerts.ClientPix.Rows.Count)
            End Using
        End Using
    End Sub

    ' Points adjusted from the client file, and the three "..." note editors, reach the client's row: the next Save
    ' keeps them.
    <Fact>
    Public Sub ClientFileKeepsAdjustedPointsAndEditedNotes()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Using f As New ClientManagement.ClientForm()
                f.Show()
                ' Edit_Button is pressed first, then Button7 opens the adjust dialog, which
                ' OnDialog fills with 25 and confirms.
                Using OnDialog(Of LoyaltyPoints.LoyaltyPointAdjustForm)(Sub(d)
                                                                             d.TextBox1.Text = "25"
                                                                             d.OK_Button.PerformClick()
                                                                         End Sub)
                    f.Edit_Button.PerformClick()
                    f.Button7.PerformClick()
                End Using
                Assert.Equal("25", f.PointBalanceTextBox.Text)
                ' Each note button's own name is written as its note, so the final query shows
                ' which column each editor reached: ZoomNotes to Notes, Button8 to SpecialRemarks
                ' and ZoomPopUp to Comments.
                For Each b As Button In {f.ZoomNotes, f.Button8, f.ZoomPopUp}
                    Using OnDialog(Of ClientManagement.l.NotesEditorDialog)(Sub(d)
                                                                                 d.NoteText = b.Name
                                                                                 d.OK_Button.PerformClick()
                                                                             End Sub)
                        ' The button's tab is shown first, because PerformClick does nothing on a
                        ' button that cannot be selected, and a button on a hidden tab page cannot
                        ' be.
                        f.TabControl2.SelectedTab = CType(b.Parent, TabPage)
                        b.PerformClick()
                    End Using
                Next
                f.btnOK.PerformClick()
                ' PointBalance is cast to INTEGER so a stored 25.0 reads as 25 in the joined text.
                Assert.Equal("25 ZoomNotes Button8 ZoomPopUp", CStr(db.Scalar("SELECT CAST(PointBalance AS INTEGER) || ' ' || Notes || ' ' || SpecialRemarks || ' ' || Comments FROM Client")))
            End Using
        End Using
    End Sub

    ' Add Record with a first name typed over the client shown puts it in that client's row and starts a new client
    ' without saving it empty.
    <Fact>
    Public Sub ClientFileAddRecordSavesNoEmptyClient()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Using f As New ClientManagement.ClientForm()
                f.Show()
                ' Cara is typed into client 5's first-name box in edit mode and never written with
                ' WriteValue, so Add Record itself must carry it into client 5's row.
                f.Edit_Button.PerformClick()
                f.tbFname.Focus()
                f.tbFname.Text = "Cara"
                f.ToolStripButton1.PerformClick()
                Assert.Equal("", f.tbFname.Text)
                ' One client in the database shows the click inserted no blank client, while the
                ' in-memory row 0, client 5, holds the typed Cara.
                Assert.Equal(1L, CLng(db.Scalar("SELECT Count(*) FROM Client")))
                Assert.Equal("Cara", CStr(f.mCerts.Client.Rows(0)("Fname")))
            End Using
        End Using
    End Sub

    ' Dan Fox typed as a new client, the focus left in Last Name, and Add Record again (as its message asks): the client
    ' is saved with the last name typed. A first name typed in the next one is saved by the navigator's move.
    <Fact>
    Public Sub ClientFileSavesTheNameTypedInTheBoxInFocus()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Using f As New ClientManagement.ClientForm()
                f.Show()
                ' Add Record opens a blank client; Dan and Fox are typed with focus moves between
                ' them but are never written by WriteValue.
                f.ToolStripButton1.PerformClick()
                f.tbFname.Focus()
                f.tbFname.Text = "Dan"
                f.tblname.Focus()
                f.tblname.Text = "Fox"
                ' The second Add Record saves Dan Fox while the last name is still only in the
                ' focused box.
                f.ToolStripButton1.PerformClick()
                ' Ifnull turns a missing last name into empty text, because CStr of DBNull would
                ' throw instead of failing the assertion.
                Assert.Equal("Fox", CStr(db.Scalar("SELECT Ifnull(Lname, '') FROM Client WHERE Fname = 'Dan'")))
                f.tbFname.Focus()
                f.tbFname.Text = "Eve"
                ' Moving to the first client must save the new client Eve exactly once: the count
                ' is one, not zero and not a duplicate.
                f.BindingNavigatorMoveFirstItem.PerformClick()
                Assert.Equal(1L, CLng(db.Scalar("SELECT Count(*) FROM Client WHERE Fname = 'Eve'")))
            End Using
        End Using
    End Sub

    ' Mono raises the position events before the boxes show the client moved to; the typed city stays with the client left.
    <Fact>
    Public Sub ClientFileKeepsATypedCityWithTheClientLeftOnANavigatorMove()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (6, 'Dan', 'Fox')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname) VALUES (7, 'Cara')")
            Using f As New ClientManagement.ClientForm()
                f.Show()
                f.BindingNavigatorMoveFirstItem.PerformClick()
                ' The ids are read from BindingParent.Current rather than assumed, so the checks
                ' hold whichever row each move lands on.
                Dim left As Object = f.BindingParent.Current("Client_ID")
                f.Edit_Button.PerformClick()
                f.tbcity.Focus()
                f.tbcity.Text = "Reno"
                ' Reno is only in the focused box when Next is pressed; the move must commit it to
                ' the client left, not to the client moved to.
                f.BindingNavigatorMoveNextItem.PerformClick()
                Dim movedTo As Object = f.BindingParent.Current("Client_ID")
                Assert.NotEqual("Reno", f.tbcity.Text)
                ' The checks below rely on this further move having saved both rows.
                f.BindingNavigatorMoveNextItem.PerformClick()
                Assert.Equal("Reno", CStr(db.Scalar("SELECT City FROM Client WHERE Client_ID = " & CInt(left))))
                ' Ifnull lets a Null city compare as empty text.
                Assert.Equal("", CStr(db.Scalar("SELECT Ifnull(City, '') FROM Client WHERE Client_ID = " & CInt(movedTo))))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ClientHistoryCountsVisitsAndAddsServiceAndRetail()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Txn (TxnID, Client_ID, Txndate, AmountTendered, CC) VALUES (1, 5, '2024-03-01 10:00:00', 30, 30)")
            db.Scalar("INSERT INTO TxnLine (Client_ID, TxnID, ItemType, Amount) VALUES (5, 1, 0, 20)")
            db.Scalar("INSERT INTO TxnLine (Client_ID, TxnID, ItemType, Amount) VALUES (5, 1, 0, 5)")
            db.Scalar("INSERT INTO TxnLine (Client_ID, TxnID, ItemType, Amount) VALUES (5, 1, 1, 10)")
            Using f As New ClientManagement.ClientForm()
                f.Show()
                Assert.Equal("1", f.tbVisits.Text)
                Assert.Equal("25.00", f.tsPurchases.Text)
                Assert.Equal("10.00", f.trPurchases.Text)
                Assert.Equal("35.00", f.tbPurchases.Text)
                Assert.Equal("Card", CStr(f.mCerts.Tables("Transactions").Rows(0)("PaymentType")))
            End Using
        End Using
    End Sub

    ' The client file's History button lists the client's tickets in the service history dialog.
    <Fact>
    Public Sub ServiceHistoryDialogListsTheClientsTickets()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Txn (TxnID, Client_ID, Txndate, AmountTendered) VALUES (1, 5, '2024-03-01 10:00:00', 30)")
            db.Scalar("INSERT INTO Txn (TxnID, Client_ID, Txndate, AmountTendered) VALUES (2, 5, '2024-04-01 10:00:00', 20)")
            Using f As New ClientManagement.ClientForm()
                ' DoEvents lets pending messages run after Show, before the History button is
                ' clicked.
                f.Show() : Application.DoEvents()
                ' rows starts at -1 so the assertion fails if the dialog never appeared and the
                ' tick never read it.
                Dim rows As Integer = -1
                Dim t As New Timer With {.Interval = 50}
                AddHandler t.Tick, Sub()
                                       Dim d = Application.OpenForms.OfType(Of ServiceHistoryDialogs.ServiceHistoryDialog)().FirstOrDefault()
                                       If d Is Nothing Then Exit Sub
                                       t.Stop()
                                       rows = d.ServiceHistoryDataGridView.Rows.Count
                                       ' Closing the dialog ends its modal loop, which lets
                                       ' btnZoom's click return.
                                       d.Close()
                                   End Sub
                t.Start()
                f.btnZoom.PerformClick()
                ' This timer is not in a Using block, so it is disposed by hand once the click
                ' returns.
                t.Dispose()
                Assert.Equal(2, rows)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The quick edit form needs no seeded rows: OK must save the typed names, set DialogResult.OK
    ''' and record the new key in _savedClientId, which the query then uses.
    ''' </summary>
    <Fact>
    Public Sub QuickNewClientIsSavedAndHandedBack()
        Using db As New TestDatabase()
            Using f As New ClientManagement2.ClientEditForm()
                f.Show()
                f.tbFname.Text = "Cara"
                f.tblname.Text = "Moss"
                f.tbFname.DataBindings("Text").WriteValue()
                f.tblname.DataBindings("Text").WriteValue()
                f.OK_Button.PerformClick()
                Assert.Equal(DialogResult.OK, f.DialogResult)
                Assert.True(f._savedClientId > 0)
                Assert.Equal("Cara Moss", CStr(db.Scalar("SELECT FullName FROM Client WHERE Client_ID = " & f._savedClientId)))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The typed code a0001 must resolve to client 5, its holder, through the search form's
    ''' ClientId.
    ''' </summary>
    <Fact>
    Public Sub LoyaltySearchFindsTheClientOfACard()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, FullName, Loyalty) VALUES (5, 'Ann', 'Lee', 'Ann Lee', 'a0001')")
            Using f As New cu.LoyaltySearchForm()
                f.Show()
                f.CodeTextBox.Text = "a0001"
                f.OK_Button.PerformClick()
                Assert.Equal(5, f.ClientId)
            End Using
        End Using
    End Sub

    ' A client with no balance yet (as every new client) starts from 0.
    <Fact>
    Public Sub PointAdjustmentStoresAndHandsBackTheNewBalance()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            Using f As New LoyaltyPoints.LoyaltyPointAdjustForm()
                f.ClientId = 5
                f.Show()
                f.TextBox1.Text = "5"
                f.OK_Button.PerformClick()
                ' NewBalance and the stored PointBalance both read 5: a Null balance plus an
                ' adjustment of 5.
                Assert.Equal(5, f.NewBalance)
                Assert.Equal(5.0, CDbl(db.Scalar("SELECT PointBalance FROM Client WHERE Client_ID = 5")))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' RadioButton3 lists only the duplicated pair, so client 7 is left out. The first merge runs
    ''' with both rows checked and no timer answering boxes, so the test needs it to return without
    ''' one. The second merge checks only client 5, the client kept, and confirms with Yes.
    ''' </summary>
    <Fact>
    Public Sub MergeMovesTheDuplicateRecordsToTheClientKept()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (6, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (7, 'Bob', 'Ray')")
            db.Scalar("INSERT INTO Appt (Client_ID, Day_Date) VALUES (6, '2024-03-01 00:00:00')")
            Using f As New App.ClientMerge.ClientMergeForm()
                f.Show()
                f.RadioButton3.Checked = True
                Handler(f, "LoadMergeByRadioSelection")
                Assert.Equal(2, f.SolvaRex.Tables("Client").Rows.Count)
                For Each r As DataRow In f.SolvaRex.Tables("Client").Rows : r("Checked") = True : Next
                Handler(f, "MergeSelectedClients")
                For Each r As DataRow In f.SolvaRex.Tables("Client").Rows : r("Checked") = (CInt(r("Client_ID")) = 5) : Next
                Using Answer(DialogResult.Yes)
                    Handler(f, "MergeSelectedClients")
                End Using
                ' Client 6's appointment now points to client 5, and client 6 stays as a row with
                ' InvClient 0 rather than being deleted.
                Assert.Equal(5L, CLng(db.Scalar("SELECT Client_ID FROM Appt")))
                Assert.Equal(0L, CLng(db.Scalar("SELECT InvClient FROM Client WHERE Client_ID = 6")))
                Assert.True(Session.AppState.IsDemo)
            End Using
        End Using
    End Sub

    ' The merge screen's loyalty tab: a duplicated client with no card gets the first code no client holds.
    <Fact>
    Public Sub MergeScreenGivesAFreeLoyaltyCode()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (6, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, Loyalty) VALUES (7, 'Bob', 'Ray', 'a0001')")
            Using f As New App.ClientMerge.ClientMergeForm()
                f.Show()
                ' The loyalty tab is selected first so its buttons can be clicked; Button9,
                ' btnGenerateLoyalty and Button8 are then pressed in that order.
                f.TabControl1.SelectedTab = f.TabPage2
                f.Button9.PerformClick()
                f.btnGenerateLoyalty.PerformClick()
                f.Button8.PerformClick()
                ' a0001 is held by client 7, so a0002 is the first free code, and only client 6 of
                ' the pair receives it.
                Assert.Equal("a0002", CStr(db.Scalar("SELECT Loyalty FROM Client WHERE Client_ID = 6")))
                Assert.True(IsDBNull(db.Scalar("SELECT Loyalty FROM Client WHERE Client_ID = 5")))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Client 5's only visit falls before the cutoff set below and client 6's falls after it, so
    ''' only client 5 is listed and removed.
    ''' </summary>
    <Fact>
    Public Sub PurgeRemovesClientsNotSeenSinceTheDate()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (5, 'Ann', 'Lee')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname) VALUES (6, 'Bob', 'Ray')")
            db.Scalar("INSERT INTO Visit (ClientVisit_ClientID, ClientVisit_Date) VALUES (5, '2019-01-01 00:00:00')")
            db.Scalar("INSERT INTO Visit (ClientVisit_ClientID, ClientVisit_Date) VALUES (6, '2024-01-01 00:00:00')")
            ' Opened as the main menu's Purge Clients opens it; the eligible client is listed in the grid.
            Using f As New App.CertPurge.CertPurgeForm()
                Dim listed As Object = Nothing
                RunModal(f, Sub()
                                f.DateTimePicker1.Value = New Date(2020, 1, 1)
                                f.Fetchem.PerformClick()
                                ' The first grid cell is copied while the form is open, so it can
                                ' be checked after RunModal returns.
                                listed = f.ClientDataGridView.Rows(0).Cells(0).Value
                                f.PurgeEm.PerformClick()
                            End Sub)
                Assert.Equal(5, CInt(listed))
                Assert.Equal(0L, CLng(db.Scalar("SELECT Count(*) FROM Client WHERE Client_ID = 5")))
                Assert.Equal(1L, CLng(db.Scalar("SELECT Count(*) FROM Client WHERE Client_ID = 6")))
            End Using
        End Using
    End Sub

    ' The client file's Appointments button, on the second of two clients, lists that client's appointment e-mails;
    ' one is deleted from the grid.
    <Fact>
    Public Sub AppointmentEmailsListAndDeleteOne()
        ' Client 6 has two appointment e-mails and client 5 one, so a list of two shows the dialog
        ' is filtered to the client shown.
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, FullName) VALUES (5, 'Ann', 'Lee', 'Ann Lee')")
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, FullName) VALUES (6, 'Bob', 'Ray', 'Bob Ray')")
            db.Scalar("INSERT INTO ApptEmail (ApptID, Client_ID, ClientName) VALUES (11, 6, 'Bob Ray')")
            db.Scalar("INSERT INTO ApptEmail (ApptID, Client_ID, ClientName) VALUES (12, 6, 'Bob Ray')")
            db.Scalar("INSERT INTO ApptEmail (ApptID, Client_ID, ClientName) VALUES (13, 5, 'Ann Lee')")
            Using f As New ClientManagement.ClientForm()
                f.ClientID = 6
                f.Show()
                Dim rows As Integer = -1, title As String = ""
                ' The dialog is read, one row deleted and the dialog closed inside the OnDialog
                ' action, while btnAppointment's click is still waiting on it.
                Using OnDialog(Of App.ClientAppointments.ClientEmailForm)(Sub(d)
                                                                               rows = d.SolvaRex.Tables("ApptEmail").Rows.Count
                                                                               title = d.Text
                                                                               Using Answer(DialogResult.Yes)
                                                                                   ' The delete handler runs with cancel-event
                                                                                   ' arguments for the first grid row, and Answer
                                                                                   ' presses Yes on any box it raises.
                                                                                   Run(d, "ApptEmailDataGridView_UserDeletingRow", d.ApptEmailDataGridView, New DataGridViewRowCancelEventArgs(d.ApptEmailDataGridView.Rows(0)))
                                                                               End Using
                                                                               d.Close()
                                                                           End Sub)
                    f.btnAppointment.PerformClick()
                End Using
                Assert.Equal(2, rows)
                Assert.Contains("Bob Ray", title)
                ' One of client 6's two rows is left, so the delete reached the database and
                ' removed a single row.
                Assert.Equal(1L, CLng(db.Scalar("SELECT Count(*) FROM ApptEmail WHERE Client_ID = 6")))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' No database is needed: the calendar's SelectionStart set before OK is the value SelectedDate
    ''' must hand back.
    ''' </summary>
    <Fact>
    Public Sub DateSelectionReturnsTheChosenDate()
        Using f As New DateSelection.DateSelectionDialog()
            f.Show()
            f.MonthCalendar1.SelectionStart = New Date(2024, 5, 17)
            f.OK_Button.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal(New Date(2024, 5, 17), f.SelectedDate)
        End Using
    End Sub

    ' An adjustment past the integer range is refused as a non-number is: nothing is stored and the form stays open.
    <Fact>
    Public Sub PointAdjustmentRefusesANumberPastTheIntegerRange()
        Using db As New TestDatabase()
            db.Scalar("INSERT INTO Client (Client_ID, Fname, Lname, PointBalance) VALUES (5, 'Ann', 'Lee', 3)")
            Using f As New LoyaltyPoints.LoyaltyPointAdjustForm()
                f.ClientId = 5
                f.Show()
                ' 3000000000 is larger than 2147483647, the largest Integer.
                f.TextBox1.Text = "3000000000"
                f.OK_Button.PerformClick()
                ' The form staying visible and the seeded balance of 3 staying unchanged show that
                ' OK was refused.
                Assert.True(f.Visible)
                Assert.Equal(3.0, CDbl(db.Scalar("SELECT PointBalance FROM Client WHERE Client_ID = 5")))
            End Using
        End Using
    End Sub
End Class
