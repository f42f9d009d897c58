Imports Xunit

' XC14400: printing invoices, print preview and writing off a document.
<Collection("Screens")>
Public Class InvoiceTests

    ''' <summary>Goes to a document's line, and ticks it for printing when asked.</summary>
    Private Sub Pick(form As XC14400.Form1, refNbr As String, Optional tick As Boolean = False)
        ' Array.IndexOf gives -1 for a reference that is not in the grid, and Line would get that
        ' -1, so callers pass only listed documents.
        Line(form, "Spread1", Array.IndexOf(CollectionsTests.Docs(form), refNbr))
        ' Typing 1 into the print column ticks it for the current line only.
        If tick Then Type(form, "cPrintInvoice_1", "1")
    End Sub

    ''' <summary>What the report runner was given for a report's run (format, selection and output), or Nothing.</summary>
    Private Function Report(name As String, Optional run As Integer = 1) As String()
        ' Each run of a report is its own file, numbered by run, e.g. 08760-2.txt for the second.
        Dim file As String = HostFolder() & "print/" & name & "-" & run & ".txt"
        If Not IO.File.Exists(file) Then Return Nothing
        Dim lines As String() = IO.File.ReadAllLines(file)
        Assert.Equal("Report: " & name, lines(0))
        Return {lines(1).Substring(8), lines(2).Substring(11), lines(4).Substring(8)}
    End Function

    ''' <summary>The notes of printed invoices of C003, up to " printed on".</summary>
    Private Function Printed() As String()
        Return Rows("select notetext1 from xcollectornotes where custid = 'C003' and notetext1 like '% printed on %' order by notelinenbr::integer").Select(Function(r) CStr(r(0)).Split({" printed on "}, StringSplitOptions.None)(0)).ToArray()
    End Function

    <Fact>
    Public Sub PrintInvoicesPrintsEachTickedDocumentButPaymentsWithItsOriginsReportAndNotesIt()
        Empty("print")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C003")
        ' Applications are included, so 000395, which is listed only with them, can be ticked.
        Type(form, "cIncludeApps", "1")
        Click(form, "cmdRefresh")
        For Each doc As String In {"000350", "000360", "000370", "000380", "000390", "000395"}
            Pick(form, doc, True)
        Next
        ' before counts earlier print notes, so only the notes from this run are compared.
        Dim before As Integer = Printed().Length
        Click(form, "cmdPrintInvoices")
        Assert.Equal("Print selected invoices?", Answer("Yes"))
        ' Each document goes to its own report: 000350 to 08760, 000360 by its shipper to 40680,
        ' 000370 by project and application to BI450, and 000380 and 000390 to SN650 and SD650
        ' with an empty format, all to the printer.
        Assert.Equal({"08760INV", "{ardoc.refnbr} = '000350'", "printer"}, Report("08760"))
        Assert.Equal({"40680", "CPNYID[0010]SHIPPERID[SH003360]NO_AUTO_ADVANCE[1]PTR[]", "printer"}, Report("40680"))
        Assert.Equal({"BI450", "{PJBILLCH.project} = 'P400'  AND {PJBILLCH.appnbr} = '3'", "printer"}, Report("BI450"))
        Assert.Equal({"", "{SMInvoice.refnbr} = '000380'", "printer"}, Report("SN650"))
        Assert.Equal({"", "{SMInvoice.refnbr} = '000390'", "printer"}, Report("SD650"))
        ' Six documents were ticked but there are five notes: 000395 is neither printed nor noted.
        Assert.Equal({"AR Invoice #000350", "OM Invoice #000360", "BI Invoice #000370", "SN Invoice #000380", "SD Invoice #000390"}, Printed().Skip(before))
        ' After printing, the notes grid is reloaded and lists every open note, including the new
        ' ones.
        Assert.Equal(CLng(Scalar("select count(*) from xcollectornotes where custid = 'C003' and status = 'O'")), Lines(form, "Spread2").Count)
        Close(form)
    End Sub

    <Fact>
    Public Sub NoPrintsNothingAndAnOrderInvoiceWithoutItsShipperIsNeitherPrintedNorNoted()
        ' The inserted invoice has no shipper behind it, so printing skips it.
        Rows("insert into ardoc (custid, doctype, refnbr, cpnyid, batnbr, docbal, opendoc, rlsed) values ('C003', 'IN', '000365', '0010', '000020', 40, 1, 1) returning 1")
        Empty("print")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C003")
        Pick(form, "000365", True)
        Pick(form, "000350", True)
        Dim before As String() = Printed()
        Click(form, "cmdPrintInvoices")
        Answer("No")
        ' No writes no output and no notes.
        Assert.Empty(Written("print"))
        Assert.Equal(before, Printed())
        Click(form, "cmdPrintInvoices")
        Answer("Yes")
        Assert.Null(Report("40680"))
        ' Yes prints only 000350: there is no 40680 run, and the only new note is 000350's.
        Assert.Equal(before.Append("AR Invoice #000350"), Printed())
        Close(form)
    End Sub

    <Fact>
    Public Sub EachInvoicePrintedIsARunOfItsOwn()
        Empty("print")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C001")
        Pick(form, "000101", True)
        Pick(form, "000102", True)
        Click(form, "cmdPrintInvoices")
        Answer("Yes")
        ' Two ticked invoices give runs 1 and 2 of 08760 with one reference each, not one run that
        ' selects both.
        Assert.Equal({({"08760INV", "{ardoc.refnbr} = '000101'", "printer"}), ({"08760INV", "{ardoc.refnbr} = '000102'", "printer"})}, {Report("08760"), Report("08760", 2)})
        Close(form)
    End Sub

    <Fact>
    Public Sub PrintPreviewRunsTheCurrentDocumentsReportChosenByTheProgramThatMadeIt()
        Empty("print")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C003")
        Pick(form, "000380")
        Click(form, "cmdPrintPreview")
        ' Preview runs only the current line's document, to the screen, and its selection text
        ' differs in case and spacing from the one printing builds.
        Assert.Equal({"", "{SMInvoice.RefNbr} ='000380'", "screen"}, Report("SN650"))
        Pick(form, "000360")
        Click(form, "cmdPrintPreview")
        Assert.Equal({"40680", "CPNYID[0010]SHIPPERID[SH003360]NO_AUTO_ADVANCE[1]PTR[]", "screen"}, Report("40680"))
        Close(form)
    End Sub

    <Fact>
    Public Sub AProjectInvoicesFormatIsItsBillingCodesReportOtherwiseBI010WithTheFixedWidthSelection()
        Empty("print")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C003")
        Try
            Pick(form, "000370")
            Click(form, "cmdPrintPreview")
            ' With the project's code PROG, the billing code's report, BI450, is run.
            Assert.Equal({"BI450", "{PJBILLCH.project} = 'P400'  AND {PJBILLCH.appnbr} = '3'", "screen"}, Report("BI450"))
            Rows("update pjbill set inv_format_cd = 'NONE' where project = 'P400' returning 1")
            Click(form, "cmdPrintPreview")
            ' For a code with no report of its own, BI010 is run with a fixed-width selection
            ' string in place of a formula.
            Assert.Equal({"BI010", "I012/01/2026RD00370    00001D000370        B211/01/202611/30/202600/00/0000P400", "screen"}, Report("BI010"))
            Rows("update pjbill set inv_format_cd = 'STD' where project = 'P400' returning 1")
            Click(form, "cmdPrintPreview")
            ' STD gives BI020, and its selection differs from BI010's only in its second
            ' character.
            Assert.Equal({"BI020", "I112/01/2026RD00370    00001D000370        B211/01/202611/30/202600/00/0000P400", "screen"}, Report("BI020"))
        Finally
            ' Finally restores PROG, the value the steps above start from and that other tests
            ' read.
            Rows("update pjbill set inv_format_cd = 'PROG' where project = 'P400' returning 1")
        End Try
        Close(form)
    End Sub

    <Fact>
    Public Sub WriteOffDrivesTheWriteOffScreenToZeroTheBalanceNotesItAndReloadsTheDocuments()
        ' 000397, also within the limit, stands before 000398 in the write-off screen's grid.
        Rows("insert into ardoc (custid, doctype, refnbr, cpnyid, batnbr, docbal, curydocbal, opendoc, rlsed) values ('C003', 'IN', '000397', '0010', '000011', 5, 5, 1, 1), ('C003', 'IN', '000398', '0010', '000011', 12.5, 12.5, 1, 1) returning 1")
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C003")
        Pick(form, "000398")
        Click(form, "cbWriteOff")
        ' The question quotes the open balance and the reference of the current line.
        Assert.Equal("Are you sure you would like to write-off the open balance of $ 12.5 for Invoice #000398 ?", Answer("Yes"))
        ' 000398 goes to zero while 000397, ahead of it in the write-off grid, keeps 5, so the
        ' write-off finds its row by reference, not by first position.
        Assert.Equal({({"000397", 5.0}), ({"000398", 0.0})}, Rows("select refnbr, docbal from ardoc where refnbr in ('000397', '000398') order by refnbr"))
        Assert.StartsWith("Writeoff of $ 12.5 created on", CStr(Scalar("select notetext1 from xcollectornotes where custid = 'C003' and refnbr = '000398'")))
        ' The reload drops the zero-balance document from the open list.
        Assert.DoesNotContain("000398", CollectionsTests.Docs(form))
        Close(form)
    End Sub

    <Fact>
    Public Sub AWriteOffAnsweredNoOrOfADocumentTheWriteOffScreenCannotFindWritesNothingOff()
        Dim form As XC14400.Form1 = CollectionsTests.OpenCustomer("C003")
        Type(form, "cIncludeApps", "1")
        Click(form, "cmdRefresh")
        Pick(form, "000395")
        Click(form, "cbWriteOff")
        Answer("No")
        ' No ends the write-off without any further message.
        Assert.Null(OpenMessage())
        Click(form, "cbWriteOff")
        Answer("Yes")
        Assert.Contains("'000395'  could not be loaded for writeoff.", Answer("OK"))
        ' The write-off screen cannot load 000395, so its balance of 200 and the notes stay as
        ' they were.
        Assert.Equal(200.0, Scalar("select docbal from ardoc where refnbr = '000395'"))
        Assert.Null(Scalar("select 1 from xcollectornotes where notetext1 like 'Writeoff%' and refnbr = '000395'"))
        Close(form)
    End Sub

End Class
