Imports Xunit

' XC14800: letters and e-mails (with statements) to the customers of a list, through the Word and
' Outlook stand-ins and the report runner. The lists made here sort after XC26600's L1 and L2.
<Collection("Screens")>
Public Class ListLetterTests
    Implements IDisposable

    ''' <summary>The signed-in user's own customers before the test, put back after it.</summary>
    Private ReadOnly Own As String() = Rows("select custid from xusercustlist where userid = 'SYSADMIN'").Select(Function(r) CStr(r(0))).ToArray()

    ''' <summary>
    ''' xUnit builds a new instance for each test, so Own is read before every test and put back
    ''' here after it. Mine also deletes the 'eMail created.' notes and empties outbox and garrobex,
    ''' so the mail output of one test cannot show up in the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Mine(Own)
    End Sub

    ''' <summary>Opens the screen on a new list of the signed-in user with the given customers.</summary>
    Private Function OpenList(list As String, ParamArray customers As String()) As XC14800.Form1
        ' The list header is saved before its detail rows, because typing the list ID below looks
        ' the list up. Each insert ends in returning 1, so Rows gets a result to read.
        Rows("insert into xuserlists (userid, listid, listname) values ('SYSADMIN', @p0, 'Test') returning 1", list)
        For Each c As String In customers
            Rows("insert into xuserlistdet (userid, listid, custid) values ('SYSADMIN', @p0, @p1) returning 1", list, c)
        Next
        ' Resets the unbound buffer from its blank copy before the screen opens, so values left by
        ' an earlier test do not carry into this one.
        XC14800.Globals_Renamed.bUnbound.CopyClass(XC14800.Globals_Renamed.nUnbound)
        Dim form As XC14800.Form1 = Open(Of XC14800.Form1)()
        ' Typing the ID of the list saved above loads its customers onto the screen.
        Type(form, "cListID", list)
        Return form
    End Function

    ''' <summary>Makes these the signed-in user's own customers, the only ones mailed, and clears the mail notes and outputs.</summary>
    Private Sub Mine(ParamArray customers As String())
        ' All of the user's rows are deleted first, so the given customers become the whole own
        ' list rather than being added to it.
        Rows("delete from xusercustlist where userid = 'SYSADMIN'")
        For Each c As String In customers
            Rows("insert into xusercustlist (userid, custid) values ('SYSADMIN', @p0) returning 1", c)
        Next
        ' Clears the notes, outbox and garrobex together, so the counts and Single() calls in the
        ' tests see only what the current send produced.
        Rows("delete from xcollectornotes where actiondesc = 'eMail created.'")
        Empty("outbox")
        Empty("garrobex")
    End Sub

    ''' <summary>
    ''' Sorting by custid and then by notelinenbr puts a customer's notes in line order. The
    ''' statement test relies on this to read the mail note before the error note.
    ''' </summary>
    Private Function Notes() As List(Of Object())
        Return Rows("select custid, notetext1 from xcollectornotes where actiondesc = 'eMail created.' order by custid, notelinenbr")
    End Function

    ''' <summary>Sends the list's e-mails from the template, with statements or without.</summary>
    Private Sub Send(form As XC14800.Form1, template As String, statements As String)
        ' Both fields are filled before the click, because the e-mail button reads the template
        ' and the statement flag when it runs.
        Type(form, "safEmailTemplate", template)
        Type(form, "cIncludeStmt", statements)
        Click(form, "cbEmail")
    End Sub

    <Fact>
    Public Sub CreateLettersPrintsTheFilledTemplateAndNotesItPerCustomer()
        ' Empties print first, so Written("print") returns only the letters printed by this test.
        Empty("print")
        ' Mine is not called here, yet two letters come out, one for each list customer in list
        ' order: C001 first, then C003.
        Dim form As XC14800.Form1 = OpenList("LETTERS", "C001", "C003")
        Type(form, "cTemplID", "REMIND")
        Click(form, "cmdPrintLetters")
        Dim letters As String() = Written("print")
        Assert.Equal(2, letters.Length)
        ' The REMIND template is filled with the customer's name and address, its balance and a
        ' pay-by date of today plus 15 days. FormatCurrency keeps the expected text in step with
        ' the current culture.
        Assert.Equal("Acme Supply Co" & vbLf & "100 Main Street" & vbLf & "Springfield, IL  62701" & vbLf & vbLf & "Dear Sir or Madam:" & vbLf & vbLf &
                     "Our records show a balance of " & FormatCurrency(750) & " on your account." & vbLf &
                     "Please send your payment by " & Date.Today.AddDays(15).ToString("MMMM d, yyyy") & "." & vbLf & vbLf &
                     "Sincerely," & vbLf & "System Administrator" & vbLf, letters(0))
        Assert.StartsWith("Cole Electric" & vbLf, letters(1))
        ' Each printed letter also writes one note for its customer, with status 'C'.
        Assert.Equal({({"C001", "'REMIND'  Letter generated on '" & Today & "' by SYSADMIN", "C"}), ({"C003", "'REMIND'  Letter generated on '" & Today & "' by SYSADMIN", "C"})},
                     Rows("select custid, notetext1, actionstatus from xcollectornotes where notetext1 like '''REMIND''%' order by custid"))
        ' A bookmark of the late documents: the customer's released, past-due invoices of the company, oldest first.
        Empty("print")
        ' The template file holds only the {Docs} bookmark, so the printed letter is exactly what
        ' the CLATEDOCS data field produces.
        Dim template As String = IO.Path.GetTempPath() & "LateDocs.txt"
        IO.File.WriteAllText(template, "{Docs}")
        ' Because of on conflict do nothing, a rerun against a database that already has LATE does
        ' not fail on the key.
        Rows("insert into xtempl (templid, templdesc, templtype, templtarget, templpath) values ('LATE', 'Late documents', 'DO', '%', @p0) on conflict do nothing returning 1", template)
        ' Maps the Docs bookmark to the CLATEDOCS data field.
        Rows("insert into xtempld (templid, bookmark, datafield) values ('LATE', 'Docs', 'CLATEDOCS') on conflict do nothing returning 1")
        Type(form, "cTemplID", "LATE")
        Click(form, "cmdPrintLetters")
        ' Only C001's letter is checked. Its three invoices appear in ascending due-date order,
        ' 20260809, 20261015 and then 20261201, each line ending in vbCrLf.
        Assert.Equal("Invoice:       000103   Due Date: '20260809'    Balance: " & FormatCurrency(300) & "  USD" & vbCrLf &
                     "Invoice:       000102   Due Date: '20261015'    Balance: " & FormatCurrency(800) & "  USD" & vbCrLf &
                     "Invoice:       000101   Due Date: '20261201'    Balance: " & FormatCurrency(1200) & "  USD" & vbCrLf, Written("print")(0))
        Close(form)
    End Sub

    <Fact>
    Public Sub SendEmailsMailsTheTemplateWithTheStatementToTheUsersCustomersThatPrintStatements()
        ' The list has three customers, but only C001 is mailed. C002 is not one of the user's own
        ' customers, and by the test's name C004 does not print statements.
        Mine("C001", "C004")
        Dim form As XC14800.Form1 = OpenList("MAILS", "C001", "C002", "C004")
        Send(form, "STMT", "1")
        ' The message counts the mails sent and the statements attached: one of each here.
        Assert.Equal("1 eMails sent. Attached Statements 1", Answer("OK"))
        Dim mail As String = Written("outbox").Single()
        ' The attachment is named stmtReport_ followed by the customer ID and .pdf, and the mail
        ' goes out with importance 2.
        Assert.StartsWith("Sent" & vbLf & "To: ap@acme.example" & vbLf & "Subject: Payment Collection Inquiry" & vbLf & "Importance: 2" & vbLf & "Attachments: stmtReport_C001.pdf" & vbLf, mail)
        ' The body lines are separated by vbCrLf, and the pay-by date is today plus 30 days.
        Assert.Contains(vbCrLf & "Your balance with us is " & FormatCurrency(750) & ". Please pay it by " & Date.Today.AddDays(30).ToString("MMMM d, yyyy") & "." & vbCrLf, mail)
        ' The report runner writes the report's parameters as lines of text at the PDF path:
        ' report 08600, a selection on the one customer, export format 0 and an output path under
        ' garrobex/AR Collections.
        Assert.Equal({"Report: 08600", "Format: ARCOLLECTIONS", "Selection: {AR08600_Wrk.custid} IN ('C001' )", "Export format: 0", "Output: " & HostFolder() & "/garrobex/AR Collections/stmtReport_C001.pdf"}, IO.File.ReadAllLines(HostFolder() & "garrobex/AR Collections/stmtReport_C001.pdf"))
        ' When the statement is attached, the note gets the [Statement Attached] suffix.
        Assert.Equal({({"C001", "eMail created on '" & Today & "' to 'ap@acme.example' by SYSADMIN [Statement Attached]"})}, Notes())
        Close(form)
    End Sub

    <Fact>
    Public Sub AStatementThatCannotBeMadeIsLeftOffTheMailAndNoted()
        Mine("C003")
        ' A directory sits at the PDF's path, so the statement file cannot be written there.
        IO.Directory.CreateDirectory(HostFolder() & "garrobex/AR Collections/stmtReport_C003.pdf")
        Dim form As XC14800.Form1 = OpenList("NOSTMT", "C003")
        Send(form, "STMT", "1")
        ' The failed statement is not counted, so the message has no Attached Statements part.
        Assert.Equal("1 eMails sent. ", Answer("OK"))
        Assert.Contains("Attachments: " & vbLf, Written("outbox").Single())
        Dim n As List(Of Object()) = Notes()
        ' The first note is the ordinary mail note without the suffix. The second note records the
        ' failed attachment, starting with today's date in quotes.
        Assert.Equal("eMail created on '" & Today & "' to 'billing@cole.example' by SYSADMIN", n(0)(1))
        Assert.StartsWith("Error sending statement attachment: '" & Today & "':'", CStr(n(1)(1)))
        Close(form)
    End Sub

    <Fact>
    Public Sub ATemplateWithoutAPathOrAFileSendsNothing()
        Mine("C001")
        ' NOPATH has no usable path, and NOFILE names a file that does not exist. Each one is
        ' refused with its own message.
        Rows("insert into xtempl (templid, templtype, templpath) values ('NOPATH', 'EM', ''), ('NOFILE', 'EM', '/no/such/template.txt') returning 1")
        Dim form As XC14800.Form1 = OpenList("NOTEMPL", "C001")
        Send(form, "NOPATH", "0")
        Assert.Contains("The TemplatePath has not been defined for this template 'NOPATH' - no emails sent.", Answer("OK"))
        Send(form, "NOFILE", "0")
        Assert.Contains("The file '/no/such/template.txt'  was not found.", Answer("OK"))
        ' Neither refused send writes anything to the outbox.
        Assert.Empty(Written("outbox"))
        Close(form)
    End Sub

    <Fact>
    Public Sub CustomersWithoutAnAddressAreListedAndCopyPutsThemOnTheClipboard()
        ' Both customers are the user's own, but by the dialog checked below only C003 has an
        ' e-mail address.
        Mine("C003", "C005")
        Dim form As XC14800.Form1 = OpenList("NOADDR", "C003", "C005")
        Send(form, "STMT", "0")
        ' When some customers have no address, a failures dialog opens instead of the plain
        ' message.
        Dim failures As Form = OpenMessage()
        Assert.StartsWith("1 eMails were sent. The following Customer ID's did not have an email address", Value(failures, "lEmailFailure"))
        Dim list As ListBox = DirectCast(Field(failures, "lstEmailFailures"), ListBox)
        Assert.Equal({"C005"}, Run(Function() list.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray()))
        ' Copy puts each listed ID on the clipboard followed by vbCrLf.
        Click(failures, "cbCopy")
        Assert.Equal("C005" & vbCrLf, Run(Function() Clipboard.GetText()))
        Answer("Ok")
        ' Only the customer actually mailed, C003, gets an 'eMail created.' note.
        Assert.Equal("C003", Notes().Single()(0))
        Close(form)
    End Sub

    <Fact>
    Public Sub TheCustomersEmailNoteContactPicksTheAddress()
        Mine("C001", "C002", "C003")
        ' Each customer's EMAIL note contact names a different address type and address ID, and
        ' the To lines below show the address each one picks.
        Rows("insert into xnotecontact (custid, contactid, addresstype, addrid) values ('C001', 'EMAIL', 'ST', 'MAIN'), ('C002', 'EMAIL', 'OM', 'MARY'), ('C003', 'EMAIL', 'SI', 'A003') returning 1")
        Dim form As XC14800.Form1 = OpenList("SENDTO", "C001", "C002", "C003")
        Send(form, "STMT", "0")
        Answer("OK")
        ' The contacts are deleted before the assertion, so a failed check still leaves no EMAIL
        ' contacts behind for other tests.
        Rows("delete from xnotecontact where contactid = 'EMAIL'")
        ' The first line of each mail is Sent and the second is To. The mails come out in list
        ' order, C001 to C003.
        Assert.Equal({"To: dock@acme.example", "To: mary@baker.example", "To: rita.lane@legal.example"}, Written("outbox").Select(Function(m) m.Split(ChrW(10))(1)))
        Close(form)
    End Sub

End Class
