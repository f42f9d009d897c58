Imports Xunit

' XC14400: adding, editing and deleting notes, and the work list.
<Collection("Screens")>
Public Class NoteTests

    ''' <summary>Open actions of a customer's notes: line, text, action description, due date, user.</summary>
    Private Sub GiveActions(customer As String, ParamArray actions As Object()())
        ' Each array gives the line, text, description, due date and user. The customer is put in
        ' front to fill @p0 to @p5, while refnbr is blank and the action is an open CALL.
        For Each a As Object() In actions
            Rows("insert into xcollectornotes (custid, notelinenbr, notetext1, actiondesc, nextactiondte, crtd_user, refnbr, status, actionid, actionstatus) values (@p0, @p1, @p2, @p3, @p4, @p5, '', 'O', 'CALL', 'O') returning 1", New Object() {customer}.Concat(a).ToArray())
        Next
    End Sub

    Private Function Status(customer As String, line As String) As Object
        Return Scalar("select actionstatus from xcollectornotes where custid = @p0 and notelinenbr = @p1", customer, line)
    End Function

    ''' <summary>Goes to a note of the notes grid, by its line number, on its tab.</summary>
    Private Sub PickNote(form As XC14400.Form1, nbr As String)
        ' The notes grid is on tab 1. The line chosen is the position of the number in the
        ' line-number column.
        Run(Sub() form.SSTab1.SelectedIndex = 1)
        Line(form, "Spread2", Array.IndexOf(CollectionsTests.Column(form, "Spread2", "cNoteLineNbr_1"), nbr))
    End Sub

    ''' <summary>The desktop activates a dialog when it is shown; Xvfb has no window manager that does, so the test does.</summary>
    Private Sub Activated(dialog As Form)
        ' OnActivated is protected, so it is invoked by reflection with empty event arguments.
        Run(Sub() GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog, {EventArgs.Empty}))
    End Sub

    ''' <summary>An action as a note takes it: its ID, type, description and next date (today plus its days).</summary>
    Private Function Action(id As String) As Object()
        ' The next date is worked out in SQL as current_date plus the action's day count and
        ' turned into a yyyyMMdd integer, the form a note stores.
        Return Rows("select actionid, actiontype, actiondesc, to_char(current_date + nextcotactnumdays, 'YYYYMMDD')::integer from xaction where actionid = @p0", id)(0)
    End Function

    <Fact>
    Public Sub AddNoteSavesTheNoteWithTheSetupsOrAnotherActiveActionAndCompletesTheUsersOpenActions()
        ' The setup's default action is CALL, so the add dialog opens with CALL filled in.
        Rows("update xarcolpalsetup set defaddaction = 'CALL' returning 1")
        ' C001 gets one open action of the signed-in user (901) and one of another user (902).
        GiveActions("C001", {"901", "Mine", "Call", 20250101, "SYSADMIN"}, {"902", "Hers", "Call", 20250101, "JSMITH"})
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C001")
        Type(form, "cContactID_0", "JCARTER")
        Type(form, "txtNewNote", "Spoke to John about the November invoice.")
        Click(form, "Button_AddNote")
        Dim add As Form = OpenMessage()
        ' The due date shown is text, so the expected integer is compared through CStr.
        Dim shown As Func(Of String()) = Function() {Value(add, "cANActionID"), Value(add, "cANActionDesc"), Value(add, "cANNextActionDte")}
        Dim a As Object() = Action("CALL")
        Assert.Equal({"CALL", a(2), CStr(a(3))}, shown())
        ' OLDCALL is refused as not found or not active. EMAIL is then accepted and its
        ' description and date replace CALL's.
        Type(add, "cANActionID", "OLDCALL")
        Assert.Contains("was not found or is not Active", Answer("OK"))
        Type(add, "cANActionID", "EMAIL")
        a = Action("EMAIL")
        Assert.Equal({"EMAIL", a(2), CStr(a(3))}, shown())
        Click(add, "cmdAdd")
        ' The note is saved with a blank refnbr, the typed contact and an open status, followed by
        ' EMAIL's four values.
        Assert.Equal(New Object() {"", "JCARTER", "O"}.Concat(a),
                     Rows("select refnbr, contactid, actionstatus, actionid, actiontype, actiondesc, nextactiondte from xcollectornotes where custid = 'C001' and notetext1 = 'Spoke to John about the November invoice.'").Single())
        ' Only the signed-in user's open action 901 is completed; the other user's 902 stays open.
        Assert.Equal({"C", "O"}, {Status("C001", "901"), Status("C001", "902")})
        Assert.Equal("Spoke to John about the November invoice.", CollectionsTests.Column(form, "Spread2", "cNoteText_1")(0))
        ' A successful add clears the note text box.
        Assert.Equal("", Value(form, "txtNewNote"))
        Close(form)
    End Sub

    <Fact>
    Public Sub AddNoteWantsTheTextAndRefusesACustomerWithMoreThan20NotesWhileUnregistered()
        ' generate_series(101, 121) gives C004 21 notes, one over the 20-note limit.
        Rows("insert into xcollectornotes (custid, notelinenbr, notetext1, status) select 'C004', n::varchar, 'Note ' || n, 'O' from generate_series(101, 121) n returning 1")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C003")
        Click(form, "Button_AddNote")
        ' On C003 with no text, the add stops at this message before any other check.
        Assert.Equal("Please enter the note text first.", Answer("OK"))
        Type(form, "cCustID", "C004")
        Type(form, "txtNewNote", "One note too many.")
        Click(form, "Button_AddNote")
        ' C004's 21 notes refuse the add, so no add dialog opens and nothing is saved.
        Assert.Contains("A maximum of 20 notes", Answer("OK"))
        Assert.Null(OpenMessage())
        Assert.Equal(0L, Scalar("select count(*) from xcollectornotes where notetext1 = 'One note too many.'"))
        Close(form)
    End Sub

    <Fact>
    Public Sub ANoteAssociatedWithAllSelectedInvoicesGoesToEachAndCompletesTheirActionsOnly()
        ' Note 801 is tied to invoice 000102; note 802 belongs to the customer alone.
        GiveActions("C001", {"801", "For the invoice", "Call", 20250101, "SYSADMIN"}, {"802", "For the customer", "Call", 20250101, "SYSADMIN"})
        Rows("update xcollectornotes set refnbr = '000102' where custid = 'C001' and notelinenbr = '801' returning 1")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C001")
        For Each i As Integer In {1, 2}
            Line(form, "Spread1", i)
            Type(form, "cPrintInvoice_1", "1")
        Next
        Line(form, "Spread1", 0)
        Type(form, "txtNewNote", "Payment plan agreed for all open invoices.")
        Click(form, "Button_AddNote")
        Dim add As Form = OpenMessage()
        Assert.Equal("000101", Value(add, "cANSelRefNbr"))
        Type(add, "cANAssociateInv", "With All Selected Invoices")
        Click(add, "cmdAdd")
        ' With All Selected Invoices, the note is written once for each of the three invoices.
        Assert.Equal({"000101", "000102", "000103"}, Rows("select refnbr from xcollectornotes where notetext1 = 'Payment plan agreed for all open invoices.' order by refnbr").Select(Function(r) r(0)))
        ' Only 801, whose invoice got the note, is completed. 802, with no invoice, stays open.
        Assert.Equal({"C", "O"}, {Status("C001", "801"), Status("C001", "802")})
        Close(form)
    End Sub

    <Fact>
    Public Sub EditNoteOpensWithTheCurrentNoteAndSavesItOnOkOnly()
        GiveActions("C003", {"601", "Wiring invoice queried.", "Call", 20250101, "SYSADMIN"})
        ' Reads the stored text of note 601 each time it is called.
        Dim saved As Func(Of Object) = Function() Scalar("select notetext1 from xcollectornotes where custid = 'C003' and notelinenbr = '601'")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C003")
        PickNote(form, "601")
        Click(form, "cmdEdit")
        Dim edit As Form = OpenMessage()
        ' The dialog fills its text box on activation, so each opening is activated by hand before
        ' the box is read.
        Activated(edit)
        Assert.Equal("Wiring invoice queried.", Value(edit, "txtCurrentNote"))
        Type(edit, "txtCurrentNote", "Not saved.")
        ' Cancel leaves the stored text unchanged. The second opening shows the stored text, not
        ' the typed one.
        Click(edit, "cmdCancel_1")
        Assert.Equal("Wiring invoice queried.", saved())
        Click(form, "cmdEdit")
        Activated(edit)
        Assert.Equal("Wiring invoice queried.", Value(edit, "txtCurrentNote"))
        Type(edit, "txtCurrentNote", "Wiring invoice queried; credit promised.")
        Click(edit, "cmdOK")
        Assert.Equal("Wiring invoice queried; credit promised.", saved())
        Dim notes As String() = CollectionsTests.Column(form, "Spread2", "cNoteLineNbr_1")
        Assert.Equal("Wiring invoice queried; credit promised.", CollectionsTests.Column(form, "Spread2", "cNoteText_1")(Array.IndexOf(notes, "601")))
        Close(form)
    End Sub

    <Fact>
    Public Sub DeleteNoteDeletesTheCurrentNoteOfTheCustomerOnlyAndWantsANoteSelected()
        GiveActions("C003", {"602", "To be deleted.", "Call", 20250101, "SYSADMIN"})
        GiveActions("C004", {"602", "Another customer's.", "Call", 20250101, "SYSADMIN"})
        ' Note 611 is tied to document 000350; note 612 has no document.
        Rows("insert into xcollectornotes (custid, notelinenbr, refnbr, notetext1, status) values ('C003', '611', '000350', 'Wiring invoice disputed.', 'O'), ('C003', '612', '', 'Called the office.', 'O') returning 1")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C003")
        PickNote(form, "602")
        Click(form, "cmdDelNote")
        Assert.Equal({"C004"}, Rows("select custid from xcollectornotes where notelinenbr = '602'").Select(Function(r) r(0)))
        Assert.DoesNotContain("602", CollectionsTests.Column(form, "Spread2", "cNoteLineNbr_1"))
        ' After the delete no note is current, so a second delete only asks for one.
        Click(form, "cmdDelNote")
        Assert.Equal("Please select a note to delete.", Answer("OK"))
        ' A note went to, then a document with a note of its own: the note shown is the one deleted.
        PickNote(form, "612")
        ' Note 612 is picked first, then document 000350 on tab 0. The note shown becomes 611, and
        ' that is the one deleted.
        Run(Sub() form.SSTab1.SelectedIndex = 0)
        Line(form, "Spread1", Array.IndexOf(CollectionsTests.Docs(form), "000350"))
        Assert.Equal("Wiring invoice disputed.", Value(form, "txtCurrentNote2"))
        Click(form, "cmdDelNote")
        Assert.Equal({"612"}, Rows("select notelinenbr from xcollectornotes where notelinenbr in ('611', '612')").Select(Function(r) r(0)))
        Close(form)
    End Sub

    ''' <summary>A user who has Evans Catering (C005) on his customer list.</summary>
    Private Sub GiveKLee()
        ' on conflict do nothing lets several tests call GiveKLee in the same run.
        Rows("insert into userrec (rectype, userid, username) values ('U', 'KLEE', 'Kim Lee') on conflict do nothing returning 1")
        Rows("insert into xusercustlist (userid, custid, custname) values ('KLEE', 'C005', 'Evans Catering') on conflict do nothing returning 1")
    End Sub

    Private Function OpenWorkList(form As XC14400.Form1) As Form
        Click(form, "Button_WorkList")
        Return OpenMessage()
    End Function

    <Fact>
    Public Sub TheWorkListShowsAUsersDueOrAllOpenActionsAndAllUsersActionsWithTheirUsers()
        ' C003 to C005 are taken off every user's list, so C003 ends up with no user. A second
        ' user then gets C005, and a third gets C005 and C004.
        Rows("delete from xusercustlist where custid in ('C003', 'C004', 'C005') returning 1")
        GiveKLee()
        Rows("insert into xusercustlist (userid, custid, custname) values ('TGRAY', 'C005', 'Evans Catering'), ('TGRAY', 'C004', 'Delta Farms') returning 1")
        ' 701 is already due and 702 is due in 2099, so 702 shows only when all open actions are
        ' shown.
        GiveActions("C005", {"701", "Banquet invoice overdue.", "Call about the banquet", 20250102, "KLEE"}, {"702", "Later.", "Call next year", 20991231, "KLEE"})
        GiveActions("C004", {"701", "Farm invoice.", "Call the farm", 20250103, "TGRAY"})
        GiveActions("C003", {"701", "Nobody's customer.", "Call Cole", 20250104, "SYSADMIN"})
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C001")
        Dim list As Form = OpenWorkList(form)
        Dim column As Func(Of String, String()) = Function(name) CollectionsTests.Column(list, "Spread3", name)
        ' The signed-in user's work list has C002, but not the other user's C005.
        Assert.Contains("C002", column("cWLCustomer"))
        Assert.DoesNotContain("C005", column("cWLCustomer"))
        Type(list, "cWLUserID", "KLEE")
        Assert.Contains("Call about the banquet", column("cWLActionDesc"))
        Assert.DoesNotContain("Call next year", column("cWLActionDesc"))
        ' For the second user, only C005 lines appear.
        Assert.Equal({"C005"}, column("cWLCustomer").Distinct())
        Type(list, "cWLShowAllOpen", "1")
        Assert.Contains("Call next year", column("cWLActionDesc"))
        Type(list, "cWLSShowAllUsers", "1")
        Dim descs As String() = column("cWLActionDesc"), users As String() = column("cWLAssignedUser")
        ' With all users shown, C005 has two users and shows [MULTI], C004 shows its one user, and
        ' C003 shows [Not Assigned].
        Assert.Equal({"[MULTI]", "TGRAY", "[Not Assigned]"}, {"Call about the banquet", "Call the farm", "Call Cole"}.Select(Function(d) users(Array.IndexOf(descs, d))))
        Dim grid As DataGridView = DirectCast(Field(list, "Spread3"), DataGridView)
        ' The assigned-user column is visible once all users are shown.
        Assert.True(Run(Function() grid.Columns("cWLAssignedUser").Visible))
        Close(list)
        Close(form)
    End Sub

    <Fact>
    Public Sub ARefusedUserIsCheckedAgainWhenTheUserShownBeforeIsTypedBack()
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C001")
        Dim list As Form = OpenWorkList(form)
        Dim customers As String() = CollectionsTests.Column(list, "Spread3", "cWLCustomer")
        Assert.NotEmpty(customers)
        ' After the unknown user is refused, retyping the user shown before reloads the same
        ' customers.
        Type(list, "cWLUserID", "NOBODY")
        Assert.Contains("'NOBODY' is not valid", Answer("OK"))
        Type(list, "cWLUserID", "SYSADMIN")
        Assert.Equal(customers, CollectionsTests.Column(list, "Spread3", "cWLCustomer"))
        Close(list)
        Close(form)
    End Sub

    <Fact>
    Public Sub GetCurrentLoadsTheActionsCustomerAndCompleteActionClosesItOnYes()
        GiveKLee()
        GiveActions("C005", {"711", "Promised a cheque.", "Call about the cheque", 20250105, "KLEE"})
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C001")
        Dim list As Form = OpenWorkList(form)
        Type(list, "cWLUserID", "KLEE")
        ' Finds the action's line by its description. The same lookup is reused after the work
        ' list is opened again.
        Dim pick As Action = Sub() Line(list, "Spread3", Array.IndexOf(CollectionsTests.Column(list, "Spread3", "cWLActionDesc"), "Call about the cheque"))
        pick()
        Click(list, "cmdGetCurrent")
        ' Get Current closes the work list and loads C005 on the main screen, so the list is
        ' opened again below.
        Assert.Null(OpenMessage())
        Assert.Equal({"C005", "Evans Catering"}, {Value(form, "cCustID"), Value(form, "cName")})
        list = OpenWorkList(form)
        pick()
        Click(list, "cmdCloseAction")
        ' Answering No keeps the action open.
        Assert.Equal("Are you sure you want to complete the selected action for customer - C005?", Answer("No"))
        Assert.Equal("O", Status("C005", "711"))
        Click(list, "cmdCloseAction")
        Answer("Yes")
        Assert.Equal("C", Status("C005", "711"))
        ' Once completed, the action leaves the work list, and the notes grid shows it with status
        ' C.
        Assert.DoesNotContain("Call about the cheque", CollectionsTests.Column(list, "Spread3", "cWLActionDesc"))
        Dim notes As String() = CollectionsTests.Column(form, "Spread2", "cNoteLineNbr_1")
        Assert.Equal("C", CollectionsTests.Column(form, "Spread2", "cActionStatus_1")(Array.IndexOf(notes, "711")))
        Close(list)
        Close(form)
    End Sub

End Class
