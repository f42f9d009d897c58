Imports Xunit

' XC14800: list processing (a user's lists of customers, built by hand or by balance, printed and
' given actions). The lists made here sort after XC26600's L1 and L2.
<Collection("Screens")>
Public Class ListTests

    ''' <summary>Opens the screen with the blank buffers that each start of the program has.</summary>
    Private Function OpenScreen() As XC14800.Form1
        ' Both the unbound buffer and the list buffer are reset before the screen opens, so no
        ' values from an earlier test remain.
        XC14800.Globals_Renamed.bUnbound.CopyClass(XC14800.Globals_Renamed.nUnbound)
        XC14800.Globals_Renamed.bMyList.CopyClass(XC14800.Globals_Renamed.nMyList)
        Return Open(Of XC14800.Form1)()
    End Function

    ''' <summary>Opens the screen on a new list of the signed-in user with the given customers.</summary>
    Private Function OpenList(list As String, ParamArray customers As String()) As XC14800.Form1
        Rows("insert into xuserlists (userid, listid, listname) values ('SYSADMIN', @p0, 'Test') returning 1", list)
        For Each c As String In customers
            Rows("insert into xuserlistdet (userid, listid, custid) values ('SYSADMIN', @p0, @p1) returning 1", list, c)
        Next
        ' The list rows must exist before OpenScreen, because typing the list ID loads them.
        Dim form As XC14800.Form1 = OpenScreen()
        Type(form, "cListID", list)
        Return form
    End Function

    Private Function Customers(form As XC14800.Form1) As IEnumerable(Of String)
        ' A grid line holds the tick ("0"), the customer ID and the name, so index 1 picks out the
        ' ID.
        Return Lines(form, "SAFGrid1").Select(Function(l) l(1))
    End Function

    ''' <summary>Begin Processing, answered Yes; returns what the screen said.</summary>
    Private Function Process(form As XC14800.Form1) As String
        ' The click asks to confirm, the test answers Yes, and the result message is then answered
        ' OK. Its text is returned.
        Click(form, "cmdBeginProcessing")
        Assert.Contains("Process selection?", Answer("Yes"))
        Return Answer("OK")
    End Function

    <Fact>
    Public Sub AListShowsItsCustomersAndAnUnknownOneIsCreatedOnYes()
        Dim form As XC14800.Form1 = OpenScreen()
        ' OVERDUE is an existing list of the user's, holding C002 and C005 in ID order.
        Type(form, "cListID", "OVERDUE")
        Assert.Equal({({"0", "C002", "Baker Hardware"}), ({"0", "C005", "Evans Catering"})}, Lines(form, "SAFGrid1"))
        ' An unknown ID asks whether to add the list. Yes saves it with the name New List and
        ' leaves the grid empty, with no further message.
        Type(form, "cListID", "NEWLIST")
        Assert.Contains("'NEWLIST'  not found - would you like to add it?", Answer("Yes"))
        Assert.Null(OpenMessage())
        Assert.Equal({"New List"}, Rows("select listname from xuserlists where userid = 'SYSADMIN' and listid = 'NEWLIST'")(0))
        Assert.Empty(Lines(form, "SAFGrid1"))
        Close(form)
    End Sub

    <Fact>
    Public Sub AnotherUsersListIsUnknownAndNoLeavesIt()
        Dim form As XC14800.Form1 = OpenScreen()
        ' CALLS exists, but not for the signed-in user, so the screen treats it as unknown.
        ' Answering No leaves no row for the user.
        Type(form, "cListID", "CALLS")
        Assert.Contains("not found", Answer("No"))
        Assert.Null(Scalar("select listid from xuserlists where userid = 'SYSADMIN' and listid = 'CALLS'"))
        Run(Sub() form.cListID.Text = "")
        Close(form)
    End Sub

    <Fact>
    Public Sub BeginProcessingAddsTheChosenCustomer()
        Dim form As XC14800.Form1 = OpenList("ONE")
        ' The customer to add is picked up when processing is confirmed. The detail row records
        ' the signed-in user as crtd_user.
        Type(form, "cAddCustomer", "C003")
        Assert.Equal("List Updated.", Process(form))
        Assert.Equal({({"0", "C003", "Cole Electric"})}, Lines(form, "SAFGrid1"))
        Assert.Equal({"C003", "SYSADMIN"}, Rows("select custid, crtd_user from xuserlistdet where listid = 'ONE'")(0))
        Close(form)
    End Sub

    <Fact>
    Public Sub BeginProcessingNeedsAListAndAYes()
        Dim form As XC14800.Form1 = OpenScreen()
        ' Without a list ID, processing stops at a message before any question.
        Click(form, "cmdBeginProcessing")
        Assert.Contains("Please enter a List ID.", Answer("OK"))
        Close(form)
        form = OpenList("TWO")
        Type(form, "cAddCustomer", "C001")
        Click(form, "cmdBeginProcessing")
        ' Answering No to the confirmation saves nothing.
        Answer("No")
        Assert.Null(Scalar("select custid from xuserlistdet where listid = 'TWO'"))
        Close(form)
    End Sub

    <Fact>
    Public Sub ByBalanceAddsTheCustomersMeetingAnyConditionExceptInactiveOnes()
        Dim form As XC14800.Form1 = OpenList("PASTDUE")
        ' Action B builds the list by balance. The total and over-balance conditions are joined
        ' with or, and inactive customers are left out, giving C001 to C003.
        Type(form, "cAction_1", "B")
        Type(form, "cTotalChk", "1")
        Type(form, "cTotal", "500")
        Type(form, "cOverChk", "1")
        Type(form, "cOverOpp", "Greater Than")
        Type(form, "cOver", "100")
        Type(form, "cTotalCond", "or")
        Type(form, "cStatus", "Exclude Inactive")
        Assert.Equal("List Updated.", Process(form))
        Assert.Equal({"C001", "C002", "C003"}, Customers(form))
        Close(form)
    End Sub

    <Fact>
    Public Sub BalanceConditionsJoinWithAndAndAStatusMustMatch()
        Dim form As XC14800.Form1 = OpenList("OLDDEBT")
        Type(form, "cAction_1", "B")
        ' With no condition ticked, processing stops at No Criteria Selected and no confirmation
        ' follows.
        Assert.Equal("No Criteria Selected", Process(form))
        Assert.Null(OpenMessage())
        Type(form, "cOverChk", "1")
        Type(form, "cOver", "100")
        ' The Inactive status admits only inactive customers, so the over-100 condition yields
        ' just C005.
        Type(form, "cStatus", "Inactive")
        Process(form)
        Assert.Equal({"C005"}, Customers(form))
        Type(form, "cOverChk", "0")
        ' cTotalCond is not typed here, so the total and 30-day conditions are joined by its
        ' default, which is and according to the test's name.
        Type(form, "cTotalChk", "1")
        Type(form, "cTotal", "500")
        Type(form, "cThirtyChk", "1")
        Type(form, "cThirtyOpp", "Greater Than")
        Type(form, "cStatus", "All")
        Process(form)
        Assert.Equal({"C001", "C005"}, Customers(form))
        Close(form)
    End Sub

    <Fact>
    Public Sub RemoveTakesTheTickedLinesAndClearTakesTheWholeList()
        ' C001 is also on another list of the same user. The count below shows that Clear touches
        ' only the processed list.
        Rows("insert into xuserlistdet (userid, listid, custid) values ('SYSADMIN', 'STAY', 'C001') returning 1")
        Dim form As XC14800.Form1 = OpenList("PURGE", "C001", "C002", "C003")
        Type(form, "cAction_2", "R")
        Line(form, "SAFGrid1", 1)
        Type(form, "cRemove", "1")
        Process(form)
        Assert.Equal({"C001", "C003"}, Customers(form))
        ' Action C then empties the whole list.
        Type(form, "cAction_3", "C")
        Process(form)
        Assert.Empty(Lines(form, "SAFGrid1"))
        Assert.Equal(1L, Scalar("select count(*) from xuserlistdet where listid = 'STAY'"))
        Close(form)
    End Sub

    <Fact>
    Public Sub PrintListRunsTheListReportOnYes()
        ' The list report writes its parameters to XCR91-1.txt under print. Emptying print first
        ' makes the Exists check meaningful.
        Dim report As String = HostFolder() & "print/XCR91-1.txt"
        Empty("print")
        Dim form As XC14800.Form1 = OpenScreen()
        Type(form, "cListID", "OVERDUE")
        Click(form, "cmdPrintList")
        ' Answering No runs no report.
        Answer("No")
        Assert.False(IO.File.Exists(report))
        Click(form, "cmdPrintList")
        Assert.Contains("Print this list?", Answer("Yes"))
        ' The report selects the rows of the list by its ID and shows them on screen.
        Assert.Equal({"Report: XCR91", "Format: XCR91", "Selection: {xUserListDet.ListID} ='OVERDUE'", "Export format: ", "Output: screen"}, IO.File.ReadAllLines(report))
        Close(form)
    End Sub

    <Fact>
    Public Sub CreateActionsWritesAnOpenNotePerCustomerDueAfterTheActionsDays()
        Dim form As XC14800.Form1 = OpenList("REMIND", "C001", "C003")
        ' Without an action the button only asks for one. OLDCALL is refused on entry, then
        ' cleared straight on the control before LETTER is typed.
        Click(form, "cbCreateAction")
        Assert.Contains("Please select an Action first.", Answer("OK"))
        Type(form, "safaction", "OLDCALL")
        Assert.Contains("'OLDCALL' is not valid", Answer("OK"))
        Run(Sub() form.safaction.Text = "")
        Type(form, "safaction", "LETTER")
        Click(form, "cbCreateAction")
        Assert.Contains("2 Actions were created.", Answer("OK"))
        ' The due date is today plus the LETTER action's days, written as a yyyyMMdd integer the
        ' same way nextactiondte stores it.
        Dim due As Integer = CInt(Date.Today.AddDays(14).ToString("yyyyMMdd"))
        ' One open note is written per list customer, and the note text carries the screen's ID.
        Assert.Equal({({"C001", "R", "Collection letter", due, "O", "SYSADMIN"}), ({"C003", "R", "Collection letter", due, "O", "SYSADMIN"})},
                     Rows("select custid, actiontype, actiondesc, nextactiondte, actionstatus, crtd_user from xcollectornotes where actionid = 'LETTER' and notetext1 like '%xc14800%' order by custid"))
        Close(form)
    End Sub

End Class
