Imports Xunit

' XC16700: a user's customer list; XC26600: a user's named lists.
<Collection("Screens")>
Public Class UserListTests

    ''' <summary>
    ''' Saves one list row for each customer with the placeholder name 'Listed', so the screen has
    ''' saved lines to load.
    ''' </summary>
    Private Sub GiveCustomers(user As String, ParamArray customers As String())
        For Each c As String In customers
            Rows("insert into xusercustlist (userid, custid, custname) values (@p0, @p1, 'Listed') returning 1", user, c)
        Next
    End Sub

    <Fact>
    Public Sub AUsersCustomersLoadAndANewOneIsSavedWithItsNameAndStamps()
        GiveCustomers("JSMITH", "C001")
        Dim form As XC16700.Form1 = Open(Of XC16700.Form1)()
        ' Typing a user id and leaving the field loads that user's saved customers into the grid.
        Type(form, "cUserID", "JSMITH")
        Assert.Equal({"C001"}, Lines(form, "SAFGrid1").Select(Function(l) l(0)))
        Line(form, "SAFGrid1", 1)
        Type(form, "cCustID", "C002")
        ' The customer's name is looked up when the id field is left, not copied from any list
        ' row.
        Assert.Equal("Baker Hardware", Value(form, "cCustName"))
        Press(form, "Save")
        ' The save writes the looked-up name and stamps the program and the signed-in user.
        Assert.Equal({"Baker Hardware", "XC16700", "SYSADMIN"}, Rows("select custname, crtd_prog, lupd_user from xusercustlist where userid = 'JSMITH' and custid = 'C002'")(0))
        Close(form)
    End Sub

    <Fact>
    Public Sub ASaveThatFailsWritesNoLineAndNewIsOffForTheUser()
        ' The inserted customer's name is long enough that saving it fails with a "too long"
        ' message.
        Rows("insert into customer (custid, name) values ('C009', 'A customer whose name is much too long') returning 1")
        Dim form As XC16700.Form1 = Open(Of XC16700.Form1)()
        Type(form, "cUserID", "JSMITH")
        ' New is pressed from the user field, and the typed user id must stay.
        Press(form, "New", "cUserID")
        Assert.Equal("JSMITH", Value(form, "cUserID"))
        Line(form, "SAFGrid1", 0)
        Type(form, "cCustID", "C003")
        Line(form, "SAFGrid1", 1)
        Type(form, "cCustID", "C009")
        Press(form, "Save")
        Assert.Contains("too long", Answer("OK"))
        ' Neither C003 nor C009 is in the table, so one failing line stops the whole save,
        ' including the valid line typed before it.
        Assert.Null(Scalar("select custid from xusercustlist where userid = 'JSMITH' and custid in ('C003', 'C009')"))
        Close(form)
    End Sub

    <Fact>
    Public Sub AFourthCustomerIsRefusedWhileUnregisteredAndCancelDropsTheUnsavedOne()
        ' Two customers are saved, so C003 becomes the third and is accepted while C004, the
        ' fourth, is refused.
        GiveCustomers("MBROWN", "C001", "C002")
        Dim form As XC16700.Form1 = Open(Of XC16700.Form1)()
        Type(form, "cUserID", "MBROWN")
        Line(form, "SAFGrid1", 2)
        Type(form, "cCustID", "C003")
        Line(form, "SAFGrid1", 3)
        Type(form, "cCustID", "C004")
        Assert.Contains("A maximum of 3 customers", Answer("OK"))
        ' Cancel drops the unsaved C003 and leaves only the two saved lines.
        Press(form, "Cancel")
        Assert.Equal({"C001", "C002"}, Lines(form, "SAFGrid1").Select(Function(l) l(0)))
        Close(form)
    End Sub

    <Fact>
    Public Sub AnUnknownUserIsRefusedAndNeverAddedToTheUsers()
        Dim form As XC16700.Form1 = Open(Of XC16700.Form1)()
        Type(form, "cUserID", "NOBODY")
        Assert.Contains("'NOBODY' is not valid", Answer("OK"))
        ' The refused id is cleared directly so the save can run, and the query then checks that
        ' NOBODY was never written to userrec.
        Run(Sub() form.cUserID.Text = "")
        Press(form, "Save")
        Assert.Null(Scalar("select userid from userrec where userid = 'NOBODY'"))
        Close(form)
    End Sub

    <Fact>
    Public Sub LoadAllKeepsThreeCustomersOnTheGridWhileUnregistered()
        Dim form As XC16700.Form1 = Open(Of XC16700.Form1)()
        Type(form, "cUserID", "SYSADMIN")
        ' Load All shows only three lines while unregistered, yet the table holds five rows for
        ' SYSADMIN, so the limit applies only to the grid.
        Click(form, "cmdLoadAll")
        Assert.Contains("A maximum of 3 Customers", Answer("OK"))
        Assert.Equal(3, Lines(form, "SAFGrid1").Count)
        ' count(*) is a bigint, which Npgsql returns as a Long, so the expected value is 5L.
        Assert.Equal(5L, Scalar("select count(*) from xusercustlist where userid = 'SYSADMIN'"))
        Close(form)
    End Sub

    <Fact>
    Public Sub PrintRunsTheListReportForTheUserOnlyOnYes()
        Dim report As String = HostFolder() & "print/XCR92-1.txt"
        ' The print folder is emptied first, so a report file left by another run cannot pass the
        ' check.
        Empty("print")
        Dim form As XC16700.Form1 = Open(Of XC16700.Form1)()
        Type(form, "cUserID", "JSMITH")
        Click(form, "cmdPrintList")
        ' Answering No must not write the report file.
        Answer("No")
        Assert.False(IO.File.Exists(report))
        Click(form, "cmdPrintList")
        Assert.Contains("Print user's customer list?", Answer("Yes"))
        ' The written file must hold the report and format names, a selection limited to the typed
        ' user, an empty export format and output to screen.
        Assert.Equal({"Report: XCR92", "Format: XCR92", "Selection: [UserID] = 'JSMITH'", "Export format: ", "Output: screen"}, IO.File.ReadAllLines(report))
        Close(form)
    End Sub

    ''' <summary>
    ''' Clears SYSADMIN's lists and inserts each "id:name" argument split at the colon, then opens
    ''' the screen, which loads the signed-in user's lists without a user being typed.
    ''' </summary>
    Private Function OpenLists(ParamArray lists As String()) As XC26600.Form1
        Rows("delete from xuserlists where userid = 'SYSADMIN'")
        For Each l As String In lists
            Rows("insert into xuserlists (userid, listid, listname) values ('SYSADMIN', @p0, @p1) returning 1", l.Split(":"c)(0), l.Split(":"c)(1))
        Next
        Return Open(Of XC26600.Form1)()
    End Function

    <Fact>
    Public Sub TheSignedInUsersListsAreShownAddedAndChanged()
        Dim form As XC26600.Form1 = OpenLists("L1:First")
        Assert.Equal("SYSADMIN", Value(form, "cUserID"))
        Assert.Equal({"L1", "First"}, Lines(form, "SAFGrid1")(0))
        Type(form, "cListName", "Renamed")
        Line(form, "SAFGrid1", 1)
        ' On this screen the list id is typed into the field named cCustID.
        Type(form, "cCustID", "L2")
        Type(form, "cListName", "Second")
        Press(form, "Save")
        Assert.Equal({({"L1", "Renamed", "XC26600"}), ({"L2", "Second", "XC26600"})}, Rows("select listid, listname, lupd_prog from xuserlists where userid = 'SYSADMIN' and listid in ('L1', 'L2') order by listid"))
        Close(form)
    End Sub

    <Fact>
    Public Sub ARenamedListLeavesNoOldRowAndANewListWithATakenIdSavesNothing()
        Dim form As XC26600.Form1 = OpenLists("L1:First", "L3:Third")
        ' The current line is the first, so typing L9 there changes L1's id. After the save L1 is
        ' gone, and only L3 and L9 remain.
        Type(form, "cCustID", "L9")
        Press(form, "Save")
        Assert.Equal({"L3", "L9"}, Rows("select listid from xuserlists where userid = 'SYSADMIN' order by listid").Select(Function(r) r(0)))
        Line(form, "SAFGrid1", 0)
        Type(form, "cListName", "Changed")
        Line(form, "SAFGrid1", 2)
        Type(form, "cCustID", "L3")
        Type(form, "cListName", "Other")
        Press(form, "Save")
        Assert.Contains("already exists", Answer("OK"))
        ' Ordered by id, L3 and L9 still hold "Third" and "First", so the rename to "Changed" made
        ' in the same save was not written either.
        Assert.Equal({"Third", "First"}, Rows("select listname from xuserlists where userid = 'SYSADMIN' order by listid").Select(Function(r) r(0)))
        Close(form)
    End Sub

    <Fact>
    Public Sub AListWithoutAnIdIsRefusedOnSave()
        Dim form As XC26600.Form1 = OpenLists()
        Line(form, "SAFGrid1", 0)
        Type(form, "cListName", "No id")
        Press(form, "Save")
        Assert.Contains("A value is required", Answer("OK"))
        ' After the refusal no list at all is saved for the user.
        Assert.Null(Scalar("select listid from xuserlists where userid = 'SYSADMIN'"))
        Close(form)
    End Sub

End Class
