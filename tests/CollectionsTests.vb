Imports Xunit
Imports Solomon.Kernel
Imports XC14400.Global_Renamed

' XC14400: the collections screen (customer view, contact, Contacts and customer maintenance).
<Collection("Screens")>
Public Class CollectionsTests

    ''' <summary>
    ''' Opens the screen as the program does, as its default instance (the notes reload it there), as
    ''' the sample's user, whose work list has an action due, and shows a customer.
    ''' </summary>
    Friend Shared Function OpenCustomer(Optional customer As String = "C001") As XC14400.Form1
        ' The make argument hands Open the project's default Form1 rather than a new instance, so
        ' code that reaches the form through its default instance acts on this same object.
        Dim form As XC14400.Form1 = Open(Of XC14400.Form1)(make:=Function() XC14400.My.MyProject.Forms.Form1)
        ' The sample's signed-in user has an action due, so this message comes up on every open
        ' and must be answered before typing; a user without one cannot use this helper, because
        ' the assertion would fail.
        Assert.Equal("You have items in your worklist.", Answer("OK"))
        Type(form, "cCustID", customer)
        Return form
    End Function

    ''' <summary>
    ''' Finds the column's position by its name, then picks that position out of each line Lines
    ''' reports, so values come back in the grid's display order; the name must exist in the grid.
    ''' </summary>
    Friend Shared Function Column(form As Form, grid As String, name As String) As String()
        Dim g As DataGridView = DirectCast(Field(form, grid), DataGridView)
        Dim i As Integer = Run(Function() g.Columns(name).Index)
        Return Lines(form, grid).Select(Function(l) l(i)).ToArray()
    End Function

    ''' <summary>The reference numbers of the document grid's lines.</summary>
    Friend Shared Function Docs(form As Form) As String()
        ' InvoiceTests finds a document's row by its position in this array, so this order is the
        ' order that Line indexes.
        Return Column(form, "Spread1", "cRefNbr_2")
    End Function

    <Fact>
    Public Sub ACustomerShowsItsContactBalancesDocumentsAndOpenNotes()
        Dim form As XC14400.Form1 = OpenCustomer()
        ' Name, attention and phone are read from controls, but the address line is checked on the
        ' unbound contact buffer, which this screen does not show in a control.
        Assert.Equal({"Acme Supply Co", "Accounts Payable", "2175550102"}, {Value(form, "cName"), Value(form, "cAttn"), Value(form, "cPhone")})
        Assert.Equal("PO Box 100", bUnboundContact.Addr1)
        ' Values are compared as displayed text; in this sample the buckets 250 + 200 + 0 + 300
        ' add up to the 750 current balance.
        Assert.Equal({"750", "250", "200", "0", "300", "28"}, {"cCurrBal", "cAgeBal00", "cAgeBal01", "cAgeBal02", "cAgeBal04", "cAvgDaysToPay"}.Select(Function(n) Value(form, n)))
        ' CObj makes this an Object array, so elements are compared as boxed values: recordcount
        ' is a Short, hence 2S (a boxed Integer 2 would not match), and 500.0 must be a Double to
        ' match currbal.
        Assert.Equal({2S, 500.0}, {CObj(bMyar_balances.recordcount), bMyCpnyar_balances.currbal})
        ' The default view lists open documents only; 000090 shows up only in the All view (see
        ' DocumentsOpenOrAllWithApplicationsSortedAndRefreshed).
        Assert.Equal({"000101", "000102", "000103", "000201"}, Docs(form))
        Assert.Equal({"4", "3", "2"}, Column(form, "Spread2", "cNoteLineNbr_1"))
        ' Row 1 is 000102, so the note box shows that document's note.
        Line(form, "Spread1", 1)
        Assert.Equal("Reminder letter sent for the September invoice.", Value(form, "txtCurrentNote2"))
        Close(form)
    End Sub

    <Fact>
    Public Sub AnUnknownCustomerIsRefused()
        ' OpenCustomer has already answered the work-list message, so the next message is the
        ' refusal.
        Dim form As XC14400.Form1 = OpenCustomer("NOPE")
        Assert.Contains("'NOPE' is not valid", Answer("OK"))
        Assert.Empty(Lines(form, "Spread1"))
        ' A valid ID is written straight into the control, so the form no longer holds the refused
        ' value when it closes.
        Run(Sub() form.cCustID.Text = "C002")
        Close(form)
    End Sub

    <Fact>
    Public Sub AUserWithNoActionDueGetsNoWorkListWarning()
        ' The user ID is shared state that the screen reads when it opens; Finally puts SYSADMIN
        ' back because OpenCustomer and the other tests expect its work-list message.
        VBTools.bpes.UserId = "NEWUSER"
        Try
            ' Opened without make and with no customer typed, because this test only checks for a
            ' message on open.
            Dim form As XC14400.Form1 = Open(Of XC14400.Form1)()
            Assert.Null(OpenMessage())
            Close(form)
        Finally
            VBTools.bpes.UserId = "SYSADMIN"
        End Try
    End Sub

    <Fact>
    Public Sub DocumentsOpenOrAllWithApplicationsSortedAndRefreshed()
        Dim form As XC14400.Form1 = OpenCustomer()
        ' The All view adds 000090, which the Open view leaves out.
        Choose(form, "cDocView_1")
        Assert.Equal({"000090", "000101", "000102", "000103", "000201"}, Docs(form))
        Type(form, "cSortBy", "Doc Balance")
        ' IncludeApps is set on the unbound buffer inside Run, and the Refresh click then applies
        ' it together with the balance sort.
        Run(Sub() bUnbound.IncludeApps = 1)
        Click(form, "cmdRefresh")
        ' With applications included, 000500 and 000601 join the list, which is now ordered by
        ' document balance rather than by reference.
        Assert.Equal({"000090", "000500", "000201", "000601", "000103", "000102", "000101"}, Docs(form))
        Choose(form, "cDocView_0")
        ' Going back to Open keeps the sort and the applications but drops 000090 and 000500.
        Assert.Equal({"000201", "000601", "000103", "000102", "000101"}, Docs(form))
        Type(form, "cCustID", "C004")
        Assert.Empty(Lines(form, "Spread1"))
        ' The statement ends in returning 1 so that it yields rows, as every write through Rows in
        ' these tests does; C004 had no documents until this insert.
        Rows("insert into ardoc (custid, doctype, refnbr, docbal, opendoc) values ('C004', 'IN', '000700', 75, 1) returning 1")
        ' The inserted document shows up once Refresh reloads the grid.
        Click(form, "cmdRefresh")
        Assert.Equal({"000700"}, Docs(form))
        Close(form)
    End Sub

    <Fact>
    Public Sub TheDocumentFilterComparesTheChosenFieldAsItsType()
        Dim form As XC14400.Form1 = OpenCustomer()
        ' Each row holds a field, an operator, a value and the expected references; the fields are
        ' text, a number, a date and a Like pattern, so the filter has to compare by each field's
        ' type, e.g. USER3 > 15 keeps 000102 and 000103.
        For Each f As String() In {({"PROJECTID", "=", "P100", "000101,000103"}), ({"USER3", ">", "15", "000102,000103"}),
                                   ({"USER7", ">", "09/01/2026", "000101,000102"}), ({"USER1", "Like", "E%", "000101,000103"})}
            Type(form, "cDocField", f(0))
            Type(form, "cCompare", f(1))
            Type(form, "cValue", f(2))
            ' Each row sets all three filter controls again, so no row depends on the one before
            ' it.
            Click(form, "cmdRefresh")
            Assert.Equal(f(3), String.Join(",", Docs(form)))
        Next
        Close(form)
    End Sub

    <Fact>
    Public Sub AFilterValueNotOfTheFieldsTypeIsReplacedAndEachChangeFiltersAtOnce()
        Dim form As XC14400.Form1 = OpenCustomer()
        Type(form, "cDocField", "PROJECTID")
        ' The filter is applied as soon as the value changes, with no Refresh click.
        Type(form, "cValue", "P100")
        Assert.Equal({"000101", "000103"}, Docs(form))
        Type(form, "cDocField", "USER3")
        ' Choosing a numeric field clears the text value left over from PROJECTID.
        Assert.Equal("", Value(form, "cValue"))
        Type(form, "cValue", "abc")
        Assert.Equal("Value must be a number!", Answer("OK"))
        ' The refused text is replaced by 0, and the filter runs with it at once, leaving only
        ' 000201.
        Assert.Equal({"0", "000201"}, {Value(form, "cValue"), String.Join(",", Docs(form))})
        Type(form, "cDocField", "USER7")
        Type(form, "cValue", "xyz")
        Assert.Equal("Value must be a valid date!", Answer("OK"))
        ' A refused date is replaced in the same way, by the fixed fallback shown.
        Assert.Equal("1/1/1900", Value(form, "cValue"))
        Close(form)
    End Sub

    <Fact>
    Public Sub AProjectFilterLooksUpOnlyTheCustomersProjects()
        Dim form As XC14400.Form1 = OpenCustomer()
        Type(form, "cDocField", "USER1")
        Type(form, "cValue", "P300")
        ' Under USER1 the value is not looked up, so P300 passes without a message.
        Assert.Null(OpenMessage())
        Type(form, "cDocField", "PROJECTID")
        Type(form, "cValue", "P200")
        Assert.Null(OpenMessage())
        Type(form, "cValue", "P300")
        ' Under PROJECTID the value is looked up among the customer's projects: P200 is accepted,
        ' but P300, which passed under USER1, is refused.
        Assert.Contains("'P300' is not valid", Answer("OK"))
        Run(Sub() form.cValue.Text = "P200")
        Close(form)
    End Sub

    <Fact>
    Public Sub NotesShowOpenAllOrTheSelectedDocumentsAndANoteItsText()
        Dim form As XC14400.Form1 = OpenCustomer()
        Line(form, "Spread1", 1)
        Line(form, "Spread1", 0)
        Assert.Equal("", Value(form, "txtCurrentNote2"))
        Line(form, "Spread1", 1)
        Choose(form, "cNoteView_2")
        ' The selected-document view limits the notes to 000102's lines, 4 and 2.
        Assert.Equal({"4", "2"}, Column(form, "Spread2", "cNoteLineNbr_1"))
        Choose(form, "cNoteView_1")
        Assert.Equal({"4", "3", "2", "1"}, Column(form, "Spread2", "cNoteLineNbr_1"))
        Line(form, "Spread2", 3)
        Assert.Equal("July invoice short shipped; partial payment received.", Value(form, "txtCurrentNote2"))
        Close(form)
    End Sub

    <Fact>
    Public Sub TheMultiCurrencyBoxShowsAndHidesTheCurrencyColumns()
        Dim form As XC14400.Form1 = OpenCustomer()
        ' shown is a function, so each assertion reads the columns' Visible state at the moment it
        ' runs.
        Dim shown As Func(Of Boolean()) = Function() Run(Function() {form.Spread1.Columns("cCuryDocBal_2").Visible, form.Spread1.Columns("cCuryOrigDocAmt_2").Visible})
        Choose(form, "chkMultiCurr")
        Choose(form, "chkMultiCurr")
        ' Hidden after the second click and shown after the third, so each click flips both
        ' columns.
        Assert.Equal({False, False}, shown())
        Choose(form, "chkMultiCurr")
        Assert.Equal({True, True}, shown())
        Close(form)
    End Sub

    <Fact>
    Public Sub AContactIdFillsTheContactByItsAddressType()
        ' A shared-information contact whose address has no e-mail, set up for the message checked
        ' further down.
        Rows("insert into address (addrid, name, addr1) values ('A009', 'No Mail Office', '3 Side Street') returning 1")
        Rows("insert into xnotecontact (custid, contactid, addresstype, addrid, name) values ('C001', 'NOMAIL', 'SI', 'A009', 'No Mail') returning 1")
        Dim form As XC14400.Form1 = OpenCustomer()
        ' Each row holds a contact ID and the expected name, first address line and e-mail; a
        ' blank ID brings back the customer's own details, the same ones checked at open.
        For Each c As String() In {({"WAREHOUSE", "Acme Warehouse", "200 Industrial Drive", "dock@acme.example"}),
                                   ({"JCARTER", "John Carter", "100 Main Street", "john.carter@acme.example"}),
                                   ({"COUNSEL", "Legal Department", "9 Court Square", "rita.lane@legal.example"}),
                                   ({"BILLING", "Acme Accounts", "PO Box 100", "ap@acme.example"}),
                                   ({"", "Acme Supply Co", "PO Box 100", "ap@acme.example"})}
            Type(form, "cContactID_0", c(0))
            ' Skip(1) drops the ID, so the three remaining values line up with the name, the
            ' address line and the e-mail read back.
            Assert.Equal(c.Skip(1), {Value(form, "cName"), bUnboundContact.Addr1, bUnboundContact.emailaddr})
        Next
        Type(form, "cContactID_0", "NOMAIL")
        Assert.Contains("No Shared Info Address Email found", Answer("OK"))
        ' The address line changes to the contact's address, but the e-mail keeps the value from
        ' the previous row, the blank ID's.
        Assert.Equal({"3 Side Street", "ap@acme.example"}, {bUnboundContact.Addr1, bUnboundContact.emailaddr})
        Type(form, "cContactID_0", "NOBODY")
        Assert.Contains("'NOBODY' is not valid", Answer("OK"))
        ' Clearing the refused ID through Run leaves a valid value for Close.
        Run(Sub() form.cContactID_0.Text = "")
        Close(form)
    End Sub

    <Fact>
    Public Sub ContactsStartsTheContactScreenWithTheCustomerAndContact()
        Dim form As XC14400.Form1 = OpenCustomer()
        ' The contact is chosen first because Contacts passes both the customer and the contact to
        ' the new screen.
        Type(form, "cContactID_0", "JCARTER")
        Click(form, "cmdContacts")
        ' The screen starts as its own program, a child of this one; what it was handed is read from it.
        Dim child As Process = Nothing
        ' Polls up to 100 times, 100 ms apart (about ten seconds), for a process whose parent is
        ' this test process, taken from the PPid line of /proc, so this test needs Linux's /proc.
        For i As Integer = 1 To 100
            ' File.Exists skips processes listed but already gone, and the vbLf after the ID keeps
            ' a parent 12 from matching 123.
            child = Process.GetProcesses().FirstOrDefault(Function(p) IO.File.Exists("/proc/" & p.Id & "/status") AndAlso IO.File.ReadAllText("/proc/" & p.Id & "/status").Contains("PPid:" & vbTab & Process.GetCurrentProcess().Id & vbLf))
            If child IsNot Nothing Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains("XC16500.exe", IO.File.ReadAllText("/proc/" & child.Id & "/cmdline"))
        ' environ holds NUL-separated NAME=value entries; SL_PARMS carries the customer and
        ' contact joined by a tab.
        Assert.Contains("SL_PARMS=C001" & vbTab & "JCARTER", IO.File.ReadAllText("/proc/" & child.Id & "/environ").Split(ChrW(0)))
        ' Killed so the child does not outlive the test.
        child.Kill()
        Close(form)
    End Sub

    <Fact>
    Public Sub CustomerMaintenanceOpensTheHostScreenForTheCustomer()
        Dim log As String = HostFolder() & "calls.log"
        ' Each host call adds a line to calls.log, so the file is deleted first to make the
        ' expected line the only one; here that line has C001 and an empty bracket part.
        IO.File.Delete(log)
        Dim form As XC14400.Form1 = OpenCustomer()
        Click(form, "cmdCustMaint")
        Assert.Equal({"0826000 C001 []"}, IO.File.ReadAllLines(log))
        Close(form)
    End Sub

End Class
