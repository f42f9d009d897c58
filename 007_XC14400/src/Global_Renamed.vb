' Holds module-wide state and helpers built on the Solomon kernel: cursor values, bound
' data-object buffers, and the text and note routines that read and write them. GetDataFieldText
' turns a merge token into text by reading whichever buffer the token names (bCustomer,
' bUnboundContact, bARDoc, the two balance buffers or bUserrec). For document-list tokens it calls
' one of six builders that query ARDoc for the current customer through c2 and the shared bARDoc2
' buffer. AddNote and EditNote split a note into 255-character pieces, call note procedures
' through CSR_XCOLLECTORNOTES inside one transaction, and then reload grids on two forms. The
' builders and note routines take the customer and the company, user or date from bCustomer and
' bpes, so those must be loaded before any call; the rest declares bound classes and the Win32
' common-dialog structure, flags and entry points.
Imports Microsoft.VisualBasic.FileIO
Imports Solomon.Kernel

Module Global_Renamed

    ''' <summary>
    ''' Values handed to the kernel's sql call as its first argument, as CSR_XCOLLECTORNOTES is in
    ''' AddNote and EditNote. As Short module fields they read zero until assigned, so
    ''' CSR_XCOLLECTORNOTES must be set before either note routine runs.
    ''' </summary>
    Public CSR_CUSTOMER As Short
    Public CSR_XCUSTEXT As Short
    Public CSR_BATCH As Short
    Public CSR_PJINVHDR As Short
    Public CSR_MYAR_BALANCES As Short
    Public CSR_XCOLLECTORNOTES As Short
    Public CSR_XCOLLECTORNOTES2 As Short
    Public CSR_XCOLLECTORNOTES3 As Short
    Public CSR_ARDOC As Short
    Public CSR_SOSHIPHEADER As Short
    Public CSR_XNoteContact As Short
    Public CSR_XAction As Short
    Public CSR_Address As Short
    Public CSR_SOAddress As Short
    Public CSR_CustContact As Short
    Public CSR_XSIAddrEXT As Short
    Public CSR_XTEMPL As Short
    Public CSR_XTEMPLD As Short
    Public CSR_USERREC As Short
    Public CSR_ReportFormat As Short

    ''' <summary>
    ''' Three Short module slots, one per grid name, left at zero until something assigns them.
    ''' </summary>
    Public MemHandle_Spread1 As Short
    Public MemHandle_Spread2 As Short
    Public MemHandle_Spread3 As Short
    ''' <summary>
    ''' Placeholder text that isCustomerIDValid rejects; after trimming, an ID equal to it counts as
    ''' no selection, the same as a blank ID.
    ''' </summary>
    Public Const kDEFAULTCustomerID As String = "<SELECT>"

    ''' <summary>
    ''' Row buffer shared by all six document-list builders, and each fetch overwrites it. One
    ''' builder must therefore not be called from inside another builder's fetch loop, or the outer
    ''' loop would continue on the inner query's rows.
    ''' </summary>
    Public bARDoc2 As New sdoARDOC.ARDoc
    ''' <summary>
    ''' GetDataFieldText formats fields of bMyar_balances for the CBAL tokens and of
    ''' bMyCpnyar_balances for the CBAL...C tokens; it reads whatever these buffers hold, so they
    ''' must be filled for the current customer before a merge.
    ''' </summary>
    Public bMyar_balances As New Myar_balances
    Public nMyar_balances As New Myar_balances
    Public bMyCpnyar_balances As New Myar_balances
    Public nMyCpnyar_balances As New Myar_balances
    ''' <summary>
    ''' Each bound class declared further down is created twice, once under a b prefix and once
    ''' under an n prefix; of these pairs GetDataFieldText reads only bUnboundContact.
    ''' </summary>
    Public bUnbound As New Unbound
    Public nUnbound As New Unbound
    Public bUnboundContact As New UnboundContact
    Public nUnboundContact As New UnboundContact
    Public bMyPrintInvoice As New MyPrintInvoice
    Public nMyPrintInvoice As New MyPrintInvoice
    Public bInvoiceList As New InvoiceList
    Public nInvoiceList As New InvoiceList
    Public bUnboundDocGen As New UnboundDocGen
    Public nUnboundDocGen As New UnboundDocGen
    Public bReportFormat As New GetReportFormat
    Public nReportFormat As New GetReportFormat

    ''' <summary>
    ''' Further XCOLLECTORNOTES buffer pairs; EditNote takes notelinenbr from bxcollectornotes, not
    ''' from any of these four.
    ''' </summary>
    Public bxcollectornotes2 As New XCOLLECTORNOTES
    Public nxcollectornotes2 As New XCOLLECTORNOTES
    Public bxcollectornotes3 As New XCOLLECTORNOTES
    Public nxcollectornotes3 As New XCOLLECTORNOTES

    ''' <summary>
    ''' Builds one text line for each released IN, DM or FI document of the current customer that
    ''' still has a positive DocBal and a DueDate before bpes.Today, earliest due date first.
    ''' AllCPny True leaves out the CpnyID filter, so every company's documents are listed; False
    ''' keeps only bpes.CpnyID.
    ''' </summary>
    Public Function GetLateDocs(ByVal AllCPny As Boolean) As String
        ' Starts as Nothing; VB concatenation treats Nothing as an empty string, but when the
        ' first fetch already ends the loop, the function returns Nothing itself.
        Dim retLateDocList As String = Nothing
        Dim sDocType As String
        Dim sqlcmd As String
        Dim sTableDescr As String
        Dim rslt As Boolean

        ' The customer ID, company and date are spliced into the SQL text through SParm and DParm.
        ' The two branches differ only by the CpnyID clause.
        If AllCPny Then
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                             " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                             "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                                " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                                " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                                "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If

        ' SqlFetch1 runs the statement and loads the first row into bARDoc2. The loop appends a
        ' line and calls SFetch1 for the next row, stopping once the status in serr1 is 9. serr1
        ' is not local, so after return it still holds that final status.
        serr1 = SqlFetch1(c2, sqlcmd, bARDoc2)
        Do While serr1 <> 9
            ' The labels are padded so reference numbers start in one column: "Invoice:" plus
            ' seven spaces, "Finance Chgs:" plus two and "Debit Memo:" plus four are all 15
            ' characters. Any other code prints as itself, a colon and twelve spaces, which lines
            ' up only for two-character codes; the query's type list keeps that branch idle unless
            ' the list changes.
            Select Case Trim(bARDoc2.DocType)
                Case "IN"
                    sTableDescr = "Invoice:       "
                Case "FI"
                    sTableDescr = "Finance Chgs:  "
                Case "DM"
                    sTableDescr = "Debit Memo:    "
                Case Else
                    sTableDescr = Trim(bARDoc2.DocType) & ":            "
            End Select
            ' Each line is the label, trimmed RefNbr, "Due Date:" with DParm's text used
            ' unchanged, "Balance:" with CuryDocBal in the current culture's currency format, and
            ' the trimmed CuryId, ended by vbNewLine. The filter tests DocBal while the line shows
            ' CuryDocBal.
            retLateDocList = retLateDocList & sTableDescr & Trim(bARDoc2.RefNbr_Renamed) & _
                               "   Due Date: " & DParm(bARDoc2.DueDate) & _
                               "   Balance: " & FormatCurrency(bARDoc2.CuryDocBal) & "  " & Trim(bARDoc2.CuryId) & vbNewLine
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        Return retLateDocList

    End Function
    ''' <summary>
    ''' Same query, order and loop as GetLateDocs; each line also carries the trimmed DocDesc after
    ''' the reference number, separated by one space.
    ''' </summary>
    Public Function GetLateDocs2(ByVal AllCpny As Boolean) As String
        Dim retLateDocList As String = Nothing
        Dim sDocType As String
        Dim sqlcmd As String
        Dim sTableDescr As String
        Dim rslt As Boolean

        If AllCpny Then
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                             " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                             "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                                " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                                " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                                "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If

        serr1 = SqlFetch1(c2, sqlcmd, bARDoc2)
        Do While serr1 <> 9
            Select Case Trim(bARDoc2.DocType)
                Case "IN"
                    sTableDescr = "Invoice:       "
                Case "FI"
                    sTableDescr = "Finance Chgs:  "
                Case "DM"
                    sTableDescr = "Debit Memo:    "
                Case Else
                    sTableDescr = Trim(bARDoc2.DocType) & ":            "
            End Select
            retLateDocList = retLateDocList & sTableDescr & Trim(bARDoc2.RefNbr_Renamed) & _
                               " " & Trim(bARDoc2.DocDesc) & _
                               "   Due Date: " & DParm(bARDoc2.DueDate) & _
                               "   Balance: " & FormatCurrency(bARDoc2.CuryDocBal) & "  " & Trim(bARDoc2.CuryId) & vbNewLine
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        Return retLateDocList

    End Function

    ''' <summary>
    ''' Uses the same late-document selection as GetLateDocs, but each line shows DocDate instead of
    ''' DueDate, puts the balance and currency into fixed-width columns and appends ServiceCallID.
    ''' Rows are still sorted by due date, so the document dates printed need not be in order.
    ''' </summary>
    Public Function GetLateServiceDocs(ByVal AllCpny As Boolean) As String
        Dim retLateDocList As String = Nothing
        Dim sDocType As String
        Dim sqlcmd As String
        Dim sTableDescr As String
        Dim rslt As Boolean

        If AllCpny Then
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                             " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                             "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                                   " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                                   " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                                   "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If


        serr1 = SqlFetch1(c2, sqlcmd, bARDoc2)
        Do While serr1 <> 9
            Select Case Trim(bARDoc2.DocType)
                Case "IN"
                    sTableDescr = "Invoice:       "
                Case "FI"
                    sTableDescr = "Finance Chgs:  "
                Case "DM"
                    sTableDescr = "Debit Memo:    "
                Case Else
                    sTableDescr = Trim(bARDoc2.DocType) & ":            "
            End Select
            ' The document date goes through DParm and then has its single quotes removed for
            ' display. PadIt(..., 0, 12) left-aligns the formatted balance in 12 characters: a
            ' nine-character amount gains three trailing spaces, and one longer than 12 loses its
            ' rightmost characters. The currency ID is held to 5 the same way.
            retLateDocList = retLateDocList & sTableDescr & Trim(bARDoc2.RefNbr_Renamed) & _
                               "  Date: " & Replace(DParm(bARDoc2.DocDate), "'", "") & _
                               "   Balance: " & PadIt(FormatCurrency(bARDoc2.CuryDocBal), 0, 12) & "  " & PadIt(Trim(bARDoc2.CuryId), 0, 5) & _
                               "   Serv ID: " & Trim(bARDoc2.ServiceCallID) & vbNewLine
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        Return retLateDocList

    End Function
    ''' <summary>
    ''' Same line layout as GetLateServiceDocs but with no DueDate condition, so every released IN,
    ''' DM or FI document with a positive DocBal is listed, whether overdue or not.
    ''' </summary>
    Public Function GetOpenServiceDocs(ByVal AllCpny As Boolean) As String
        Dim retOpenDocList As String = Nothing
        Dim sDocType As String
        Dim sqlcmd As String
        Dim sTableDescr As String
        Dim rslt As Boolean

        If AllCpny Then
            ' Without the date test, bpes.Today plays no part here; only the customer and, in the
            ' second branch, the company filter the rows.
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                                " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                                               " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                                               " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If

        serr1 = SqlFetch1(c2, sqlcmd, bARDoc2)
        Do While serr1 <> 9
            Select Case Trim(bARDoc2.DocType)
                Case "IN"
                    sTableDescr = "Invoice:       "
                Case "FI"
                    sTableDescr = "Finance Chgs:  "
                Case "DM"
                    sTableDescr = "Debit Memo:    "
                Case Else
                    sTableDescr = Trim(bARDoc2.DocType) & ":            "
            End Select

            retOpenDocList = retOpenDocList & sTableDescr & Trim(bARDoc2.RefNbr_Renamed) & _
                                "  Date: " & Replace(DParm(bARDoc2.DocDate), "'", "") & _
                                "   Balance: " & PadIt(FormatCurrency(bARDoc2.CuryDocBal), 0, 12) & "  " & PadIt(Trim(bARDoc2.CuryId), 0, 5) & _
                                "   Serv ID: " & Trim(bARDoc2.ServiceCallID) & vbNewLine
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        Return retOpenDocList

    End Function

    ''' <summary>
    ''' Open-document counterpart of GetLateDocs: the same labels and fields, no DueDate filter, and
    ''' two spaces instead of three before "Balance:".
    ''' </summary>
    Public Function GetOpenDocs(ByVal AllCpny As Boolean) As String
        Dim retOpenDocList As String = Nothing
        Dim sDocType As String
        Dim sqlcmd As String
        Dim sTableDescr As String
        Dim rslt As Boolean

        If AllCpny Then
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                                " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                                               " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                                               " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If

        serr1 = SqlFetch1(c2, sqlcmd, bARDoc2)
        Do While serr1 <> 9
            Select Case Trim(bARDoc2.DocType)
                Case "IN"
                    sTableDescr = "Invoice:       "
                Case "FI"
                    sTableDescr = "Finance Chgs:  "
                Case "DM"
                    sTableDescr = "Debit Memo:    "
                Case Else
                    sTableDescr = Trim(bARDoc2.DocType) & ":            "
            End Select

            retOpenDocList = retOpenDocList & sTableDescr & Trim(bARDoc2.RefNbr_Renamed) & _
                                "   Due Date: " & DParm(bARDoc2.DueDate) & _
                                "  Balance: " & FormatCurrency(bARDoc2.CuryDocBal) & "  " & Trim(bARDoc2.CuryId) & vbNewLine
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        Return retOpenDocList

    End Function

    ''' <summary>
    ''' Adds DocDesc as GetLateDocs2 does, but over all open documents. Its labels are 14
    ''' characters, one shorter than in the other five builders, so its reference column starts one
    ''' place further left.
    ''' </summary>
    Public Function GetOpenDocs2(ByVal AllCpny As Boolean) As String
        Dim retOpenDocList As String = Nothing
        Dim sDocType As String
        Dim sqlcmd As String
        Dim sTableDescr As String
        Dim rslt As Boolean

        If AllCpny Then
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                                " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sqlcmd = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(bCustomer.CustId) & _
                                               " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                                               " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If

        serr1 = SqlFetch1(c2, sqlcmd, bARDoc2)
        Do While serr1 <> 9
            Select Case Trim(bARDoc2.DocType)
                Case "IN"
                    sTableDescr = "Invoice:      "
                Case "FI"
                    sTableDescr = "Finance Chgs: "
                Case "DM"
                    sTableDescr = "Debit Memo:   "
                Case Else
                    sTableDescr = Trim(bARDoc2.DocType) & ":           "
            End Select

            retOpenDocList = retOpenDocList & sTableDescr & Trim(bARDoc2.RefNbr_Renamed) & _
                                " " & Trim(bARDoc2.DocDesc) & _
                                "   Due Date: " & DParm(bARDoc2.DueDate) & _
                                "  Balance: " & FormatCurrency(bARDoc2.CuryDocBal) & "  " & Trim(bARDoc2.CuryId) & vbNewLine
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        Return retOpenDocList

    End Function

    ''' <summary>
    ''' Maps a merge token to text taken from the module buffers. The caller must load bCustomer,
    ''' bUnboundContact, bARDoc, both balance buffers and bUserrec for the intended customer,
    ''' document and user first, because nothing here fetches them. sDataField is passed ByRef but
    ''' never changed.
    ''' </summary>
    Public Function GetDataFieldText(ByRef sDataField As String) As String
        Dim sRtnInfo As String
        Dim iInStr As Short
        Dim sDocType As String
        Dim sqlcmd As String
        Dim sTableDescr As String
        Dim daysaddtocurrentdate As Integer
        Dim dtDueDate As Integer

        ' Trim$ and UCase$ make matching ignore case and surrounding spaces, so " cuname " selects
        ' CUNAME; every case label therefore has to be written in upper case.
        Select Case UCase$(Trim$(sDataField))
            Case "ATTN"
                sRtnInfo = Trim$(bUnboundContact.Attn)
            Case "CONAME"
                ' Names holding a tilde are swapped around the first one: "Beta~Alpha" gives
                ' "Alpha Beta", each part trimmed. A leading tilde is simply dropped, and a name
                ' with no tilde is returned untrimmed.
                iInStr = InStr(bUnboundContact.Name, "~")
                If iInStr = 0 Then
                    sRtnInfo = bUnboundContact.Name
                ElseIf iInStr = 1 Then
                    sRtnInfo = Mid$(bUnboundContact.Name, 2)
                Else
                    sRtnInfo = Trim$(Mid$(bUnboundContact.Name, iInStr + 1)) & " " & Trim(Left$(bUnboundContact.Name, iInStr - 1))
                End If
            Case "ADDR1"
                sRtnInfo = Trim$(bUnboundContact.Addr1)
            Case "ADDR2"
                sRtnInfo = Trim$(bUnboundContact.Addr2)
            Case "CSZ"
                ' Builds "City, ST  Zip" with one space after the comma and two before the zip;
                ' blank parts still leave their separators behind.
                sRtnInfo = Trim$(bUnboundContact.City) & ", " & Trim$(bUnboundContact.State) & "  " & _
                            Trim$(bUnboundContact.Zip)
            Case "SAL"
                sRtnInfo = Trim$(bUnboundContact.Salut)
            Case "CUUSER1"
                sRtnInfo = Trim$(bCustomer.User1)
            Case "CUUSER2"
                sRtnInfo = Trim$(bCustomer.User2)
            ' CUUSER3 and CUUSER4 are assigned without Trim$, unlike the other customer user
            ' fields, while CUUSER7 and CUUSER8 go through DateToStr.
            Case "CUUSER3"
                sRtnInfo = bCustomer.User3
            Case "CUUSER4"
                sRtnInfo = bCustomer.User4
            Case "CUUSER5"
                sRtnInfo = Trim$(bCustomer.User5)
            Case "CUUSER6"
                sRtnInfo = Trim$(bCustomer.User6)
            Case "CUUSER7"
                sRtnInfo = DateToStr(bCustomer.User7)
            Case "CUUSER8"
                sRtnInfo = DateToStr(bCustomer.User8)
            Case "CUADDR1"
                sRtnInfo = Trim$(bCustomer.Addr1)
            Case "CUADDR2"
                sRtnInfo = Trim$(bCustomer.Addr2)
            Case "CUCSZ"
                sRtnInfo = Trim$(bCustomer.City) & ", " & Trim$(bCustomer.State) & "  " & _
                            Trim$(bCustomer.Zip)
            Case "CUSAL"
                sRtnInfo = Trim$(bCustomer.Salut)
            Case "CUNAME"
                ' Same tilde reordering as CONAME, applied to the customer's Name instead of the
                ' contact's.
                iInStr = InStr(bCustomer.Name, "~")
                If iInStr = 0 Then
                    sRtnInfo = bCustomer.Name
                ElseIf iInStr = 1 Then
                    sRtnInfo = Mid$(bCustomer.Name, 2)
                Else
                    sRtnInfo = Trim$(Mid$(bCustomer.Name, iInStr + 1)) & " " & Trim(Left$(bCustomer.Name, iInStr - 1))
                End If
            Case "CUATTN"
                sRtnInfo = Trim$(bCustomer.Attn)
            Case "CUPHONE"
                sRtnInfo = Trim$(bCustomer.Phone)
            Case "CUBADDR1"
                sRtnInfo = Trim$(bCustomer.BillAddr1)
            Case "CUBADDR2"
                sRtnInfo = Trim$(bCustomer.BillAddr2)
            Case "CUBCSZ"
                sRtnInfo = Trim$(bCustomer.BillCity) & ", " & Trim$(bCustomer.BillState) & "  " & _
                            Trim$(bCustomer.BillZip)
            Case "CUBSAL"
                sRtnInfo = Trim$(bCustomer.BillSalut)
            Case "CUBNAME"
                sRtnInfo = Trim$(bCustomer.BillName)
            Case "CUBATTN"
                sRtnInfo = Trim$(bCustomer.BillAttn)
            Case "CUBPHONE"
                sRtnInfo = Trim$(bCustomer.BillPhone)
            ' FormatCurrency follows the current culture for the symbol, separators and decimal
            ' places, so the same balance can print differently on another machine.
            Case "CBAL"
                sRtnInfo = FormatCurrency(bMyar_balances.currbal)
            Case "CBAL00"
                sRtnInfo = FormatCurrency(bMyar_balances.agebal00)
            Case "CBAL01"
                sRtnInfo = FormatCurrency(bMyar_balances.agebal01)
            Case "CBAL02"
                sRtnInfo = FormatCurrency(bMyar_balances.agebal02)
            Case "CBAL03"
                sRtnInfo = FormatCurrency(bMyar_balances.agebal03)
            Case "CBAL04"
                sRtnInfo = FormatCurrency(bMyar_balances.agebal04)
            ' Tokens without the trailing C pass False and so list only bpes.CpnyID documents; the
            ' C forms further down pass True and list every company's. The tokens ending in 2 add
            ' the document description.
            Case "COPENDOCS"
                sRtnInfo = GetOpenDocs(False)
            Case "CLATEDOCS"
                sRtnInfo = GetLateDocs(False)
            Case "CSRVOPDOCS"
                sRtnInfo = GetOpenServiceDocs(False)
            Case "CSRVLTDOCS"
                sRtnInfo = GetLateServiceDocs(False)
            Case "COPENDOCS2"
                sRtnInfo = GetOpenDocs2(False)
            Case "CLATEDOCS2"
                sRtnInfo = GetLateDocs2(False)
            ' The C balance tokens read bMyCpnyar_balances instead of bMyar_balances; each shows
            ' whatever totals its buffer was filled with.
            Case "CBALC"
                sRtnInfo = FormatCurrency(bMyCpnyar_balances.currbal)
            Case "CBAL00C"
                sRtnInfo = FormatCurrency(bMyCpnyar_balances.agebal00)
            Case "CBAL01C"
                sRtnInfo = FormatCurrency(bMyCpnyar_balances.agebal01)
            Case "CBAL02C"
                sRtnInfo = FormatCurrency(bMyCpnyar_balances.agebal02)
            Case "CBAL03C"
                sRtnInfo = FormatCurrency(bMyCpnyar_balances.agebal03)
            Case "CBAL04C"
                sRtnInfo = FormatCurrency(bMyCpnyar_balances.agebal04)
            Case "COPENDOCC"
                sRtnInfo = GetOpenDocs(True)
            Case "CLATEDOCC"
                sRtnInfo = GetLateDocs(True)
            Case "CSRVOPDOCC"
                sRtnInfo = GetOpenServiceDocs(True)
            Case "CSRVLTDOCC"
                sRtnInfo = GetLateServiceDocs(True)
            ' These two tokens are spelled COPNDOCSC2 and CLTEDOCSC2, not by adding C to
            ' COPENDOCS2 and CLATEDOCS2, and templates must use them exactly as written.
            Case "COPNDOCSC2"
                sRtnInfo = GetOpenDocs2(True)
            Case "CLTEDOCSC2"
                sRtnInfo = GetLateDocs2(True)
            Case "REFNBR"
                sRtnInfo = Trim$(bARDoc.RefNbr_Renamed)
            Case "DUEDATE"
                ' The DateToStr result is replaced two lines on: DueDate is read as an eight-digit
                ' yyyyMMdd integer and reformatted as the full month name, the day without a
                ' leading zero, a comma and the four-digit year. Passing Nothing as the provider
                ' uses the current culture for the month name, and ParseExact throws
                ' FormatException when the value is not a valid date in that form, for example 0.
                sRtnInfo = DateToStr(bARDoc.DueDate)
                dtDueDate = bARDoc.DueDate
                sRtnInfo = Date.ParseExact(CStr(dtDueDate), "yyyyMMdd", Nothing).ToString("MMMM d, yyyy")
            Case "ORIGBAL"
                sRtnInfo = FormatCurrency(bARDoc.CuryOrigDocAmt)
            Case "CURRBAL"
                sRtnInfo = FormatCurrency(bARDoc.CuryDocBal)
            Case "TERMS"
                sRtnInfo = Trim$(bARDoc.Terms_Renamed)
            Case "DOCDATE"
                ' Same reformatting as DUEDATE, applied to DocDate; the variable named dtDueDate
                ' is reused to hold it.
                sRtnInfo = DateToStr(bARDoc.DocDate)
                dtDueDate = bARDoc.DocDate
                sRtnInfo = Date.ParseExact(CStr(dtDueDate), "yyyyMMdd", Nothing).ToString("MMMM d, yyyy")
            Case "IVUSER1"
                sRtnInfo = Trim$(bARDoc.User1)
            Case "IVUSER2"
                sRtnInfo = Trim$(bARDoc.User2)
            Case "IVUSER3"
                ' IVUSER3 and IVUSER4 are likewise taken without Trim$, while IVUSER7 and IVUSER8
                ' go through DateToStr.
                sRtnInfo = bARDoc.User3
            Case "IVUSER4"
                sRtnInfo = bARDoc.User4
            Case "IVUSER5"
                sRtnInfo = Trim$(bARDoc.User5)
            Case "IVUSER6"
                sRtnInfo = Trim$(bARDoc.User6)
            Case "IVUSER7"
                sRtnInfo = DateToStr(bARDoc.User7)
            Case "IVUSER8"
                sRtnInfo = DateToStr(bARDoc.User8)
            Case "IVDOCDESC"
                sRtnInfo = Trim$(bARDoc.DocDesc)
            Case "CUSTID"
                sRtnInfo = Trim$(bCustomer.CustId)
            ' DatePlusDays adds the day count to bpes.Today and leaves the yyyyMMdd result in
            ' daysaddtocurrentdate, which is then shown as MM/dd/yyyy. In a custom format the
            ' slash becomes the current culture's date separator, so the output is not always
            ' slashes.
            Case "15DAYS"
                DatePlusDays(bpes.Today, 15, daysaddtocurrentdate)
                sRtnInfo = Date.ParseExact(CStr(daysaddtocurrentdate), "yyyyMMdd", Nothing).ToString("MM/dd/yyyy")
            Case "30DAYS"
                DatePlusDays(bpes.Today, 30, daysaddtocurrentdate)
                sRtnInfo = Date.ParseExact(CStr(daysaddtocurrentdate), "yyyyMMdd", Nothing).ToString("MM/dd/yyyy")
            Case "45DAYS"
                DatePlusDays(bpes.Today, 45, daysaddtocurrentdate)
                sRtnInfo = Date.ParseExact(CStr(daysaddtocurrentdate), "yyyyMMdd", Nothing).ToString("MM/dd/yyyy")
            Case "90DAYS"
                DatePlusDays(bpes.Today, 90, daysaddtocurrentdate)
                sRtnInfo = Date.ParseExact(CStr(daysaddtocurrentdate), "yyyyMMdd", Nothing).ToString("MM/dd/yyyy")
            ' The user tokens read bUserrec, so it must hold the current user's record before a
            ' merge.
            Case "USERNAME"
                sRtnInfo = Trim$(bUserrec.UserName)
            Case "USERLOC"
                sRtnInfo = Trim$(bUserrec.Location)
            Case "USERPHONE"
                sRtnInfo = Trim$(bUserrec.Phone)
            Case "USEREMAIL"
                sRtnInfo = Trim$(bUserrec.EMailAddress)
            Case "PROJECTID"
                sRtnInfo = Trim$(bARDoc.ProjectID)
            ' Reads CustId from the document buffer rather than from bCustomer as CUSTID does; the
            ' two differ whenever the buffers hold different customers.
            Case "INVOICECUSTID"
                sRtnInfo = Trim$(bARDoc.CustId)
            ' An unknown token yields an empty string rather than an error, so a misspelled token
            ' simply disappears from the output.
            Case Else
                sRtnInfo = ""
        End Select
        Return sRtnInfo

    End Function
    ''' <summary>
    ''' Saves a new note and its follow-up action for the current customer. If requested it
    ''' completes open actions first, and that step and the insert run between one TranBeg and
    ''' TranEnd, after which both detail grids are reloaded. Every parameter is ByRef, but none is
    ''' written back.
    ''' </summary>
    Public Sub AddNote(ByRef sNote As String, ByRef sRefNbr As String, ByRef strContactId As String, ByRef strActionid As String, ByRef strActionType As String, ByRef strActionDesc As String, ByRef dteNextActionDte As Integer, ByRef strActionStatus As String, ByRef strCompleteActions As String, ByRef strAssociateInv As String)
        Dim j As Short
        ' Declared with upper bound 8, so indices 0 to 8 exist; only 1 to 8 are filled and sent,
        ' and entries past the last piece used stay Nothing.
        Dim strLines(8) As String
        Dim sMyRefNbr As String
        Dim sTmp As String


        sTmp = RTrim(sNote)

        For j = 1 To 8
            If Len(sTmp) <= 255 Then
                strLines(j) = sTmp
                Exit For
            Else
                strLines(j) = Left(sTmp, 255)
                sTmp = Right(sTmp, Len(sTmp) - 255)
            End If
        Next j

        ' The reference is kept only when sRefNbr is non-blank and AssociateInv is "1" or "2"; in
        ' every other case the note is saved with a blank reference.
        sMyRefNbr = ""

        If Trim((sRefNbr)) <> "" Then
            If Trim(strAssociateInv) = "1" Or Trim(strAssociateInv) = "2" Then
                sMyRefNbr = Trim(sRefNbr)
            End If
        End If

        ' The optional completion call and the insert sit between TranBeg and TranEnd, so they are
        ' committed as one transaction.
        TranBeg(True)
        'compelte actions that are in any situation unless assocate_inv =0
        If Trim(strCompleteActions) = "1" Then
            ' With AssociateInv "1" or "2", XComplete_RefNbr limits completion to sMyRefNbr; any
            ' other value runs XComplete_All for the customer and user. If sRefNbr was blank,
            ' XComplete_RefNbr receives a blank reference.
            If Trim(strAssociateInv) = "1" Or Trim(strAssociateInv) = "2" Then
                sql(CSR_XCOLLECTORNOTES, "XComplete_RefNbr" & SParm(bCustomer.CustId) & SParm(sMyRefNbr) & SParm(bpes.UserId))
            Else
                sql(CSR_XCOLLECTORNOTES, "XComplete_All" & SParm(bCustomer.CustId) & SParm(bpes.UserId))
            End If
        End If

        ' The procedure name is followed by its arguments in a fixed order: customer, user,
        ' reference, contact, the eight note pieces, action ID, type, description, next-action
        ' date and status. This order must match the procedure's parameter list. Only the IDs are
        ' trimmed; the note pieces and action fields are sent as given.
        sql(CSR_XCOLLECTORNOTES, "XCollector_Insert_Notes" & SParm(Trim(bCustomer.CustId)) & _
        SParm(Trim(bpes.UserId)) & _
        SParm(Trim(sMyRefNbr)) & _
        SParm(Trim(strContactId)) & _
        SParm(strLines(1)) & _
        SParm(strLines(2)) & _
        SParm(strLines(3)) & _
        SParm(strLines(4)) & _
        SParm(strLines(5)) & _
        SParm(strLines(6)) & _
        SParm(strLines(7)) & _
        SParm(strLines(8)) & _
        SParm(strActionid) & _
        SParm(strActionType) & _
        SParm(strActionDesc) & _
        DParm(dteNextActionDte) & _
        SParm(strActionStatus))

        TranEnd()
        ' Runs after TranEnd, so the grids reloaded on Form1 and frmWorkList include the note just
        ' written.
        DetailLoad(Form1.Spread2)
        DetailLoad(frmWorkList.Spread3)
    End Sub

    ''' <summary>
    ''' Rewrites an existing note using AddNote's splitting and argument order, with notelinenbr
    ''' from bxcollectornotes added as the last argument, so that buffer must hold the note being
    ''' edited. Unlike AddNote it never completes actions.
    ''' </summary>
    Public Sub EditNote(ByRef sNote As String, ByRef sRefNbr As String, ByRef strContactId As String, ByRef strActionid As String, ByRef strActionType As String, ByRef strActionDesc As String, ByRef dteNextActionDte As Integer, ByRef strActionStatus As String, ByRef strCompleteActions As String, ByRef strAssociateInv As String)
        Dim j As Short
        Dim strLines(8) As String
        Dim sMyRefNbr As String
        Dim sTmp As String


        ' Same 255-character split as AddNote, with the same 2040-character limit.
        sTmp = RTrim(sNote)

        For j = 1 To 8
            If Len(sTmp) <= 255 Then
                strLines(j) = sTmp
                Exit For
            Else
                strLines(j) = Left(sTmp, 255)
                sTmp = Right(sTmp, Len(sTmp) - 255)
            End If
        Next j

        sMyRefNbr = ""

        If Trim((sRefNbr)) <> "" Then
            ' Only AssociateInv "1" keeps the reference here; with "2", which AddNote also
            ' accepts, the edit is saved with a blank reference.
            If Trim(strAssociateInv) = "1" Then
                sMyRefNbr = Trim(sRefNbr)
            End If
        End If

        TranBeg(True)

        ' Arguments follow the order of XCollector_Insert_Notes with notelinenbr added at the end;
        ' a change to either procedure's parameters needs the matching change here.
        sql(CSR_XCOLLECTORNOTES, "XCollector_Edit_Notes" & SParm(Trim(bCustomer.CustId)) & _
            SParm(Trim(bpes.UserId)) & _
            SParm(Trim(sMyRefNbr)) & _
            SParm(Trim(strContactId)) & _
            SParm(strLines(1)) & _
            SParm(strLines(2)) & _
            SParm(strLines(3)) & _
            SParm(strLines(4)) & _
            SParm(strLines(5)) & _
            SParm(strLines(6)) & _
            SParm(strLines(7)) & _
            SParm(strLines(8)) & _
            SParm(strActionid) & _
            SParm(strActionType) & _
            SParm(strActionDesc) & _
            DParm(dteNextActionDte) & _
            SParm(strActionStatus) & _
            SParm(bxcollectornotes.notelinenbr))

        TranEnd()

        ' Both grids are reloaded after the transaction, as in AddNote.
        DetailLoad(Form1.Spread2)
        DetailLoad(frmWorkList.Spread3)

    End Sub

    ''' <summary>
    ''' Fits trimmed text into a fixed-width field. A nonzero iSpaceInFront is the width for right
    ''' alignment: PadIt("ab", 5, 0) gives three spaces then "ab", and longer text loses its
    ''' leftmost characters. Otherwise iSpaceInBack is the width for left alignment, cut on the
    ''' right. When both are zero the result is empty, and a negative width makes Space throw.
    ''' </summary>
    Public Function PadIt(ByVal sString As String, ByVal iSpaceInFront As Short, ByVal iSpaceInBack As Short) As String
        Dim sTmp As String = Nothing
        Dim sSpace As String = Nothing
        ' Only one width is ever used: when iSpaceInFront is nonzero, iSpaceInBack is ignored.
        If iSpaceInFront <> 0 Then
            sSpace = Space(iSpaceInFront)
            sTmp = Right(sSpace & Trim(sString), iSpaceInFront)
        Else
            sSpace = Space(iSpaceInBack)
            sTmp = Left(Trim(sString) & sSpace, iSpaceInBack)
        End If
        PadIt = sTmp
    End Function

    'Added to validate the custiD returned by customer form
    Public Function isCustomerIDValid(ByVal custiD As String) As Boolean

        ' Blank and placeholder IDs are rejected after trimming; the placeholder comparison is
        ' case-sensitive. A Nothing argument raises NullReferenceException at Trim().
        If custiD.Trim() = "" Or custiD.Trim() = kDEFAULTCustomerID Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Bound buffer with one 30-character field. Here and in every class below, the getter and
    ''' setter pass the property's own name to GetPropertyValue and SetPropertyValue, so that string
    ''' must stay identical to the property name when renaming.
    ''' </summary>
    Public Class GetReportFormat
        Inherits Solomon.Kernel.SolomonDataObject
        ''' <summary>
        ''' PropertyIndex places the field in the buffer starting at 0, and StringSize sets a string
        ''' field's width; in each class the indexes run from 0 with no gaps, so a new field takes
        ''' the next free number.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=30)> _
        Public Property ReportName00() As String
            Get
                Return CType(Me.GetPropertyValue("ReportName00"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("ReportName00", Value)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Nineteen bound fields, indexed 0 to 18, mixing one-character option flags, note and action
    ''' inputs, and filter and sort settings; the numeric fields carry no StringSize.
    ''' </summary>
    Public Class Unbound
        Inherits Solomon.Kernel.SolomonDataObject
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=1)> _
        Public Property NoteOpt() As String
            Get
                Return CType(Me.GetPropertyValue("NoteOpt"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("NoteOpt", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=1)> _
        Public Property DocOpt() As String
            Get
                Return CType(Me.GetPropertyValue("DocOpt"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("DocOpt", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2)> _
        Public Property IncludeApps() As Short
            Get
                Return CType(Me.GetPropertyValue("IncludeApps"), Short)
            End Get
            Set(ByVal Value As Short)
                Me.SetPropertyValue("IncludeApps", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=10)> _
        Public Property RefNbr() As String
            Get
                Return CType(Me.GetPropertyValue("RefNbr"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("RefNbr", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=4)> _
        Public Property MCAmounts() As Short
            Get
                Return CType(Me.GetPropertyValue("MCAmounts"), Short)
            End Get
            Set(ByVal Value As Short)
                Me.SetPropertyValue("MCAmounts", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=5, StringSize:=10)> _
        Public Property ContactID() As String
            Get
                Return CType(Me.GetPropertyValue("ContactID"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("ContactID", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=10)> _
        Public Property actionid() As String
            Get
                Return CType(Me.GetPropertyValue("actionid"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("actionid", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=7, StringSize:=2)> _
        Public Property actiontype() As String
            Get
                Return CType(Me.GetPropertyValue("actiontype"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("actiontype", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=60)> _
        Public Property actiondesc() As String
            Get
                Return CType(Me.GetPropertyValue("actiondesc"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("actiondesc", Value)
            End Set
        End Property
        ''' <summary>
        ''' AssociateInv and CompleteActions are one-character strings, the same shape as the "1"
        ''' and "2" codes that AddNote and EditNote compare.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=9, StringSize:=1)> _
        Public Property AssociateInv() As String
            Get
                Return CType(Me.GetPropertyValue("AssociateInv"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("AssociateInv", Value)
            End Set
        End Property
        ''' <summary>
        ''' Integer, the same type as the dteNextActionDte parameter that AddNote passes through
        ''' DParm.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=10)> _
        Public Property nextactiondte() As Integer
            Get
                Return CType(Me.GetPropertyValue("nextactiondte"), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me.SetPropertyValue("nextactiondte", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=11, StringSize:=1)> _
        Public Property CompleteActions() As String
            Get
                Return CType(Me.GetPropertyValue("CompleteActions"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("CompleteActions", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=12, StringSize:=47)> _
        Public Property UserId() As String
            Get
                Return CType(Me.GetPropertyValue("UserId"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("UserId", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=13, StringSize:=1)> _
        Public Property ShowAll() As String
            Get
                Return CType(Me.GetPropertyValue("ShowAll"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("ShowAll", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=14, StringSize:=1)> _
        Public Property SortBy() As String
            Get
                Return CType(Me.GetPropertyValue("SortBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("SortBy", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=15, StringSize:=20)> _
        Public Property DocField() As String
            Get
                Return CType(Me.GetPropertyValue("DocField"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("DocField", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=16, StringSize:=5)> _
        Public Property Compare() As String
            Get
                Return CType(Me.GetPropertyValue("Compare"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Compare", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=17, StringSize:=30)> _
        Public Property Value() As String
            Get
                Return CType(Me.GetPropertyValue("Value"), String)
            End Get
            Set(ByVal Value As String)
                ' Inside the setter the parameter named Value shadows the property, so this stores
                ' the incoming argument, not the property's current value.
                Me.SetPropertyValue("Value", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=18, StringSize:=1)> _
        Public Property ShowAllUsersOp() As String
            Get
                Return CType(Me.GetPropertyValue("ShowAllUsersOp"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("ShowAllUsersOp", Value)
            End Set
        End Property


    End Class

    ''' <summary>
    ''' Ten contact fields, indexed 0 to 9. GetDataFieldText reads Attn, Name, Addr1, Addr2, City,
    ''' State, Zip and Salut from bUnboundContact but not Phone or emailaddr; Name may hold the
    ''' tilde form that CONAME reorders.
    ''' </summary>
    Public Class UnboundContact
        Inherits Solomon.Kernel.SolomonDataObject
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=30)> _
        Public Property Attn() As String
            Get
                Return CType(Me.GetPropertyValue("Attn"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Attn", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=30)> _
        Public Property Name() As String
            Get
                Return CType(Me.GetPropertyValue("Name"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Name", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=30)> _
        Public Property Phone() As String
            Get
                Return CType(Me.GetPropertyValue("Phone"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Phone", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=30)> _
        Public Property Addr1() As String
            Get
                Return CType(Me.GetPropertyValue("Addr1"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Addr1", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=4, StringSize:=30)> _
        Public Property Addr2() As String
            Get
                Return CType(Me.GetPropertyValue("Addr2"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Addr2", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=5, StringSize:=30)> _
        Public Property City() As String
            Get
                Return CType(Me.GetPropertyValue("City"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("City", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=6, StringSize:=40)> _
        Public Property emailaddr() As String
            Get
                Return CType(Me.GetPropertyValue("emailaddr"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("emailaddr", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=7, StringSize:=30)> _
        Public Property Salut() As String
            Get
                Return CType(Me.GetPropertyValue("Salut"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Salut", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=8, StringSize:=3)> _
        Public Property State() As String
            Get
                Return CType(Me.GetPropertyValue("State"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("State", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=9, StringSize:=10)> _
        Public Property Zip() As String
            Get
                Return CType(Me.GetPropertyValue("Zip"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("Zip", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Five bound string fields; DocSaveAs is the widest at 100 characters, and DocPrintOpt and
    ''' AttachInvcs are single characters.
    ''' </summary>
    Public Class UnboundDocGen
        Inherits Solomon.Kernel.SolomonDataObject
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=10)> _
        Public Property DocToGen() As String
            Get
                Return CType(Me.GetPropertyValue("DocToGen"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("DocToGen", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=1)> _
        Public Property DocPrintOpt() As String
            Get
                Return CType(Me.GetPropertyValue("DocPrintOpt"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("DocPrintOpt", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=100)> _
        Public Property DocSaveAs() As String
            Get
                Return CType(Me.GetPropertyValue("DocSaveAs"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("DocSaveAs", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=2)> _
        Public Property doctype() As String
            Get
                Return CType(Me.GetPropertyValue("doctype"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("doctype", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=4, StringSize:=1)> _
        Public Property AttachInvcs() As String
            Get
                Return CType(Me.GetPropertyValue("AttachInvcs"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("AttachInvcs", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Single Short field; like every numeric binding here it has no StringSize.
    ''' </summary>
    Public Class MyPrintInvoice
        Inherits Solomon.Kernel.SolomonDataObject
        <Solomon.Kernel.DataBinding(PropertyIndex:=0)> _
        Public Property PrintInvoice() As Short
            Get
                Return CType(Me.GetPropertyValue("PrintInvoice"), Short)
            End Get
            Set(ByVal Value As Short)
                Me.SetPropertyValue("PrintInvoice", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Four bound string fields, RefNbr and cpnyid at 10 characters, ShipperID at 30 and JrnlType
    ''' at 3.
    ''' </summary>
    Public Class InvoiceList
        Inherits Solomon.Kernel.SolomonDataObject
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=10)> _
        Public Property RefNbr() As String
            Get
                Return CType(Me.GetPropertyValue("RefNbr"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("RefNbr", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=10)> _
        Public Property cpnyid() As String
            Get
                Return CType(Me.GetPropertyValue("cpnyid"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("cpnyid", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2, StringSize:=30)> _
        Public Property ShipperID() As String
            Get
                Return CType(Me.GetPropertyValue("ShipperID"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("ShipperID", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=3, StringSize:=3)> _
        Public Property JrnlType() As String
            Get
                Return CType(Me.GetPropertyValue("JrnlType"), String)
            End Get
            Set(ByVal Value As String)
                Me.SetPropertyValue("JrnlType", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Eight numeric fields. GetDataFieldText formats agebal00 to agebal04 and currbal as currency
    ''' and reads neither avgdaystopay nor recordcount; FormatCurrency rounds the Double values for
    ''' display only.
    ''' </summary>
    Public Class Myar_balances
        Inherits Solomon.Kernel.SolomonDataObject

        <Solomon.Kernel.DataBinding(PropertyIndex:=0)> _
        Public Property agebal00() As Double
            Get
                Return CType(Me.GetPropertyValue("agebal00"), Double)
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("agebal00", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=1)> _
        Public Property agebal01() As Double
            Get
                Return CType(Me.GetPropertyValue("agebal01"), Double)
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("agebal01", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=2)> _
        Public Property agebal02() As Double
            Get
                Return CType(Me.GetPropertyValue("agebal02"), Double)
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("agebal02", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=3)> _
        Public Property agebal03() As Double
            Get
                Return CType(Me.GetPropertyValue("agebal03"), Double)
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("agebal03", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=4)> _
        Public Property agebal04() As Double
            Get
                Return CType(Me.GetPropertyValue("agebal04"), Double)
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("agebal04", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=5)> _
        Public Property currbal() As Double
            Get
                Return CType(Me.GetPropertyValue("currbal"), Double)
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("currbal", Value)
            End Set
        End Property
        <Solomon.Kernel.DataBinding(PropertyIndex:=6)> _
        Public Property avgdaystopay() As Double
            Get
                Return CType(Me.GetPropertyValue("avgdaystopay"), Double)
            End Get
            Set(ByVal Value As Double)
                Me.SetPropertyValue("avgdaystopay", Value)
            End Set
        End Property
        ''' <summary>
        ''' Short, so a count above 32767 cannot be stored in it.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=7)> _
        Public Property recordcount() As Short
            Get
                Return CType(Me.GetPropertyValue("recordcount"), Short)
            End Get
            Set(ByVal Value As Short)
                Me.SetPropertyValue("recordcount", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Mirrors the Win32 OPENFILENAME record passed to the comdlg32 ANSI file dialogs, field for
    ''' field in the API's order. nStructSize must be set to the marshalled size of this structure
    ''' before a call, since the API checks it; pvReserved, dwReserved and FlagsEx belong to the
    ''' extended layout.
    ''' </summary>
    Public Structure OPENFILENAME
        Public nStructSize As Integer
        Public hWndOwner As Integer
        Public hInstance As Integer
        Public sFilter As String
        Public sCustomFilter As String
        Public nMaxCustFilter As Integer
        Public nFilterIndex As Integer
        ''' <summary>
        ''' Per the Win32 contract, sFile must already hold a buffer at least nMaxFile characters
        ''' long for the dialog to fill. With OFN_ALLOWMULTISELECT and OFN_EXPLORER the result is
        ''' the folder followed by the file names, separated by null characters.
        ''' </summary>
        Public sFile As String
        Public nMaxFile As Integer
        Public sFileTitle As String
        Public nMaxTitle As Integer
        Public sInitialDir As String
        Public sDialogTitle As String
        Public flags As Integer
        ''' <summary>
        ''' Filled by the dialog with the character offsets of the file name and of its extension
        ''' within sFile.
        ''' </summary>
        Public nFileOffset As Short
        Public nFileExtension As Short
        Public sDefFileExt As String
        Public nCustData As Integer
        Public fnHook As Integer
        Public sTemplateName As String
        Public pvReserved As Integer
        Public dwReserved As Integer
        Public FlagsEx As Integer
    End Structure

    ''' <summary>
    ''' One module-wide instance; settings left in it by one dialog call carry into the next unless
    ''' reset.
    ''' </summary>
    Public OFN As OPENFILENAME
    ''' <summary>
    ''' Bits OR-ed into OPENFILENAME.flags; each is a distinct power of two, so they combine without
    ''' overlapping.
    ''' </summary>
    Public Const OFN_ALLOWMULTISELECT As Integer = &H200
    Public Const OFN_CREATEPROMPT As Integer = &H2000
    Public Const OFN_ENABLEHOOK As Integer = &H20
    Public Const OFN_ENABLETEMPLATE As Integer = &H40
    Public Const OFN_ENABLETEMPLATEHANDLE As Integer = &H80
    Public Const OFN_EXPLORER As Integer = &H80000 ' new look commdlg
    Public Const OFN_EXTENSIONDIFFERENT As Integer = &H400
    Public Const OFN_FILEMUSTEXIST As Integer = &H1000
    Public Const OFN_HIDEREADONLY As Integer = &H4
    Public Const OFN_LONGNAMES As Integer = &H200000 ' force long names for 3.x modules
    Public Const OFN_NOCHANGEDIR As Integer = &H8
    Public Const OFN_NODEREFERENCELINKS As Integer = &H100000
    Public Const OFN_NOLONGNAMES As Integer = &H40000 ' force no long names for 4.x modules
    Public Const OFN_NONETWORKBUTTON As Integer = &H20000
    Public Const OFN_NOREADONLYRETURN As Integer = &H8000
    Public Const OFN_NOTESTFILECREATE As Integer = &H10000
    Public Const OFN_NOVALIDATE As Integer = &H100
    Public Const OFN_OVERWRITEPROMPT As Integer = &H2
    Public Const OFN_PATHMUSTEXIST As Integer = &H800
    Public Const OFN_READONLY As Integer = &H1
    Public Const OFN_SHAREAWARE As Integer = &H4000
    ''' <summary>
    ''' The three OFN_SHARE values are not dialog flags but replies a hook procedure returns when a
    ''' share violation is reported.
    ''' </summary>
    Public Const OFN_SHAREFALLTHROUGH As Integer = 2
    Public Const OFN_SHAREWARN As Integer = 0
    Public Const OFN_SHARENOWARN As Integer = 1
    Public Const OFN_SHOWHELP As Integer = &H10
    ''' <summary>
    ''' The Win32 MAX_PATH length; a buffer of this size holds one path, but not a long multi-select
    ''' result.
    ''' </summary>
    Public Const OFS_MAXPATHNAME As Integer = 260
    ''' <summary>
    ''' Open preset: explorer style, shortcuts returned as is instead of resolved, multiple
    ''' selection, a prompt to create a missing file, existing file and path required, read-only box
    ''' hidden.
    ''' </summary>
    Public Const OFS_FILE_OPEN_FLAGS As Integer = OFN_EXPLORER Or OFN_NODEREFERENCELINKS Or OFN_ALLOWMULTISELECT Or OFN_CREATEPROMPT Or OFN_FILEMUSTEXIST Or OFN_HIDEREADONLY Or OFN_PATHMUSTEXIST
    ''' <summary>
    ''' Save preset: the same explorer and shortcut handling, a prompt before overwriting, an
    ''' existing path required, read-only box hidden.
    ''' </summary>
    Public Const OFS_FILE_SAVE_FLAGS As Integer = OFN_EXPLORER Or OFN_NODEREFERENCELINKS Or OFN_OVERWRITEPROMPT Or OFN_HIDEREADONLY Or OFN_PATHMUSTEXIST
    ''' <summary>
    ''' Message number a hook procedure receives when the dialog initialises; it matters only with
    ''' OFN_ENABLEHOOK.
    ''' </summary>
    Public Const WM_INITDIALOG As Short = &H110S
    Private Const SW_SHOWNORMAL As Short = 1

    ''' <summary>
    ''' The A aliases make Declare marshal String arguments as ANSI. Both return nonzero when the
    ''' user confirms a file and zero on cancel or error.
    ''' </summary>
    Public Declare Function GetOpenFileName Lib "comdlg32" Alias "GetOpenFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer
    Public Declare Function GetSaveFileName Lib "comdlg32" Alias "GetSaveFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer
    ''' <summary>
    ''' Writes the short form of lpszLongPath into lpszShortPath, which must be a String already
    ''' holding at least cchBuffer characters. Returns the length copied, the size needed when the
    ''' buffer is too small, or zero on failure.
    ''' </summary>
    Public Declare Function GetShortPathName Lib "kernel32" Alias "GetShortPathNameA" (ByVal lpszLongPath As String, ByVal lpszShortPath As String, ByVal cchBuffer As Integer) As Integer

End Module
