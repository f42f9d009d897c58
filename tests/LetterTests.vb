Imports Xunit

' XC14400: letters and e-mails from templates (Document Generation), through the Word and Outlook
' stand-ins and the report runner.
<Collection("Screens")>
Public Class LetterTests
    Implements IDisposable

    ''' <summary>The notes there were before the test; the ones the test adds are deleted after it.</summary>
    Private ReadOnly Notes As String() = Rows("select custid || '/' || notelinenbr from xcollectornotes").Select(Function(r) CStr(r(0))).ToArray()

    ''' <summary>
    ''' xUnit creates a new instance for each test, so both output folders start empty every time.
    ''' </summary>
    Public Sub New()
        Empty("print")
        Empty("outbox")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose runs after each test and deletes only notes missing from the snapshot, passed as
        ' an array parameter for = any, plus the template rows the tests insert.
        Rows("delete from xcollectornotes where not custid || '/' || notelinenbr = any(@p0) returning 1", CObj(Notes))
        Rows("delete from xtempld where templid = 'PASTDUE' and bookmark = 'Zip' returning 1")
        Rows("delete from xtempl where templid in ('GONEDO', 'GONEEM') returning 1")
    End Sub

    ''' <summary>Opens the screen as its default instance (the notes reload it there) on C001 and a document's line.</summary>
    Private Function OpenDocument(row As Integer) As XC14400.Form1
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer()
        Line(form, "Spread1", row)
        Return form
    End Function

    ''' <summary>Opens Document Generation with a button of the screen and chooses the template.</summary>
    Private Function Generate(form As XC14400.Form1, button As String, template As String) As Form
        Click(form, button)
        ' After the click, the generation form is the open message.
        Dim gen As Form = OpenMessage()
        Type(gen, "cDocTemplate", template)
        Return gen
    End Function

    ''' <summary>The texts of the notes that the test added.</summary>
    Private Function Added() As String()
        ' Uses the same custid/notelinenbr key as the snapshot, ordered numerically by line
        ' number.
        Return Rows("select notetext1 from xcollectornotes where not custid || '/' || notelinenbr = any(@p0) order by notelinenbr::integer", CObj(Notes)).Select(Function(r) CStr(r(0))).ToArray()
    End Function

    <Fact>
    Public Sub ALetterFillsEachBookmarkWithItsFieldPrintsItAndNotesIt()
        Dim form As XC14400.Form1 = OpenDocument(1)
        Dim gen As Form = Generate(form, "cmdLetter", "PASTDUE")
        Type(gen, "cDocPrintOpt", "Print and Close")
        Click(gen, "cbCreateDoc")
        ' Row 1 is 000102: each bookmark is filled from its field, the amount goes through
        ' FormatCurrency so it matches the current culture, and the pay-by date is today plus 30
        ' days.
        Assert.Equal({"Acme Supply Co" & vbLf & "Attention: Accounts Payable" & vbLf & vbLf &
                      "Invoice 000102 of September 15, 2026 was due on October 15, 2026; " & FormatCurrency(800) & " of it is still open." & vbLf &
                      "Please pay it by " & Date.Today.AddDays(30).ToString("MM/dd/yyyy") & "." & vbLf & vbLf & "System Administrator" & vbLf}, Written("print"))
        Assert.Equal({"'PASTDUE'  Letter generated on '" & Today & "' by SYSADMIN for Reference Number 000102"}, Added())
        ' Print and Close hides the generation form.
        Assert.False(Run(Function() gen.Visible))
        Close(form)
    End Sub

    <Fact>
    Public Sub PrintAndSaveSavesTheLetterWhereBrowseChoseAndDraftLeavesItInWord()
        Dim file As String = IO.Path.GetTempPath() & "C001 letter.doc"
        IO.File.Delete(file)
        Dim form As XC14400.Form1 = OpenDocument(0)
        Dim gen As Form = Generate(form, "cmdLetter", "PASTDUE")
        Type(gen, "cDocPrintOpt", "Print and Save")
        Click(gen, "cbBrowse")
        Dim dialog As Form = OpenMessage()
        ' The save dialog is the open message, and its editable combo box takes the file path.
        Run(Sub() AllControls(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file)
        Answer("Save")
        Assert.Equal(file, Value(gen, "cDocSaveAs"))
        Click(gen, "cbCreateDoc")
        Assert.StartsWith("Acme Supply Co" & vbLf, IO.File.ReadAllText(file))
        ' The saved file and the printed output are the same text.
        Assert.Equal({IO.File.ReadAllText(file)}, Written("print"))
        gen = Generate(form, "cmdLetter", "PASTDUE")
        Type(gen, "cDocPrintOpt", "Draft Mode")
        Click(gen, "cbCreateDoc")
        Assert.Single(Written("print"))
        ' Draft Mode prints nothing more but still adds a note, which makes two.
        Assert.Equal(2, Added().Length)
        IO.File.Delete(file)
        Close(form)
    End Sub

    <Fact>
    Public Sub ABookmarkMissingFromTheTemplateIsReportedAndTheLetterStillPrinted()
        ' A Zip bookmark that the template file lacks; Dispose removes this row.
        Rows("insert into xtempld (templid, bookmark, datafield) values ('PASTDUE', 'Zip', 'CUCSZ') returning 1")
        Dim form As XC14400.Form1 = OpenDocument(0)
        Dim gen As Form = Generate(form, "cmdLetter", "PASTDUE")
        Type(gen, "cDocPrintOpt", "Print and Close")
        Click(gen, "cbCreateDoc")
        Assert.Equal("Couldn't locate Bookmark 'Zip'  in Template: '" & HostFolder() & "Templates/PastDue.txt' ", Answer("OK"))
        Assert.StartsWith("Acme Supply Co" & vbLf, Written("print").Single())
        ' The letter is still printed and noted once.
        Assert.Single(Added())
        Close(form)
    End Sub

    <Fact>
    Public Sub AnEmailGoesToTheContactWithTheFilledTemplateAndTheTickedInvoicesAttached()
        Dim form As XC14400.Form1 = OpenDocument(0)
        Type(form, "cPrintInvoice_1", "1")
        Line(form, "Spread1", 2)
        ' Rows 0 and 2 (000101 and 000103) are ticked, and their attachments are named company
        ' plus reference, e.g. 0010 and 000101 give 0010000101.pdf.
        Type(form, "cPrintInvoice_1", "1")
        Dim gen As Form = Generate(form, "cmdEMail", "STMT")
        Type(gen, "chkAttach", "1")
        Click(gen, "cbCreateDoc")
        ' The mail is displayed, not sent; its header lines end in LF and its body lines in CRLF.
        Assert.Equal({"Displayed" & vbLf & "To: ap@acme.example" & vbLf & "Subject: Payment Collection Inquiry" & vbLf & "Importance: 2" & vbLf &
                      "Attachments: 0010000101.pdf; 0010000103.pdf" & vbLf & vbLf & vbCrLf & "Dear Sir or Madam," & vbCrLf & vbCrLf &
                      "Your balance with us is " & FormatCurrency(750) & ". Please pay it by " & Date.Today.AddDays(30).ToString("MM/dd/yyyy") & "." & vbCrLf &
                      "Your statement is attached when one is due." & vbCrLf & vbCrLf & "System Administrator"}, Written("outbox"))
        ' Each attachment is noted as a printed invoice before the mail's own note.
        Assert.Equal({"AR Invoice #000101 printed on '" & Today & "' by SYSADMIN", "AR Invoice #000103 printed on '" & Today & "' by SYSADMIN",
                      "eMail created on '" & Today & "' to 'ap@acme.example' by SYSADMIN"}, Added())
        Close(form)
    End Sub

    <Fact>
    Public Sub ATemplateWhoseFileIsMissingGivesTheMessageAndMakesNothing()
        ' A letter (DO) template and an e-mail (EM) template whose files do not exist.
        Rows("insert into xtempl (templid, templtype, templpath) values ('GONEDO', 'DO', '/no/such/letter.txt'), ('GONEEM', 'EM', '/no/such/mail.txt') returning 1")
        Dim form As XC14400.Form1 = OpenDocument(0)
        Dim gen As Form = Generate(form, "cmdLetter", "GONEDO")
        Click(gen, "cbCreateDoc")
        Assert.Equal("The file '/no/such/letter.txt'  was not found.", Answer("OK"))
        Click(gen, "cbCancel")
        gen = Generate(form, "cmdEMail", "GONEEM")
        Click(gen, "cbCreateDoc")
        Assert.Equal("The file '/no/such/mail.txt'  was not found.", Answer("OK"))
        Click(gen, "cbCancel")
        ' Neither template writes any output or adds any note.
        Assert.Empty(Written("print").Concat(Written("outbox")))
        Assert.Empty(Added())
        Close(form)
    End Sub

End Class
