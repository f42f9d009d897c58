' Supports an accounts-receivable screen on the Solomon kernel with shared cursor handles, paired
' row buffers and data objects bound to screen fields. GetDataFieldText is the hub: it maps a
' trimmed, upper-cased field code to text taken from the current customer buffer, the user record,
' two aging-balance buffers, or one of six document-list builders. Every builder queries through
' cursor c2 into the shared bARDoc2 buffer, so one must finish before another starts. AddNote
' writes collector notes in a transaction, and the EmailLogic functions decide statement inclusion
' from the current user's customer list.
Imports Solomon.Kernel
Imports Microsoft.Dynamics.SL.Controls

''' <summary>
''' As a Module, every member here is reachable program-wide without qualification, which is how
''' screen code shares these buffers and handles.
''' </summary>
Module Globals_Renamed

    Public Const kFEATURE_EXCLUDEEMAILONSTMTSETUPUNCHECK As Boolean = True

    ''' <summary>
    ''' Imported from the native swimapi.dll by ordinal alias rather than by exported name; it takes
    ''' no arguments.
    ''' </summary>
    Public Declare Sub Edit_Save Lib "swimapi.dll" Alias "#387" ()

    'TELESALES FIELDS/GLOBALS
    Public CSR_USERLISTDET As Short
    ''' <summary>
    ''' Cursor handles held as Short. In this module only CSR_XCOLLECTORNOTES (AddNote) and
    ''' CSR_XUSERCUSTLIST (EmailLogic_DoesCustomerBelongToME) are used, and they must hold open
    ''' cursors before those calls.
    ''' </summary>
    Public CSR_CUSTOMER2 As Short
    Public CSR_XUSERLISTDET As Short
    Public CSR_BALANCES As Short
    Public CSR_MYAR_BALANCES As Short
    Public CSR_XTEMPL As Short
    Public CSR_XTEMPLD As Short
    Public CSR_XCOLLECTORNOTES As Short
    Public CSR_USERREC As Short
    Public CSR_ARDoc As Short
    Public CSR_XUSERCUSTLIST As Short

    ''' <summary>
    ''' Row buffer filled by each document-list builder through cursor c2. After a builder returns,
    ''' it still holds whatever the final fetch left in it.
    ''' </summary>
    Public bARDoc2 As New sdoARDOC.ARDoc
    Public bCustomer2 As New sdoCUSTOMER.Customer
    Public IncludeARStatementFlag As Boolean = False

    ''' <summary>
    ''' Each data-object type is declared as a b/n pair. EmailLogic_DoesCustomerBelongToME shows how
    ''' such a pair is used: the n instance is copied over the b instance before a fetch.
    ''' </summary>
    Public bMyList As New MyList, nMyList As New MyList
    Public bMyRemove As New MyRemove, nMyRemove As New MyRemove
    Public bUnbound As New Unbound, nUnbound As New Unbound
    Public bBalances As New Balances, nBalances As New Balances
    Public bMyar_balances As New Myar_balances, nMyar_balances As New Myar_balances
    ''' <summary>
    ''' A second Myar_balances pair. GetDataFieldText reads the codes ending in C from this pair and
    ''' the plain CBAL codes from bMyar_balances, so each pair must be loaded before its codes are
    ''' resolved.
    ''' </summary>
    Public bMyCpnyar_balances As New Myar_balances, nMyCpnyar_balances As New Myar_balances
    Public bTempl As New Templ, nTempl As New Templ
    ''' <summary>
    ''' Three Templ pairs share one class that carries only TEMPLID.
    ''' </summary>
    Public bEmailTempl As New Templ, nEmailTempl As New Templ
    Public bAction As New Templ, nAction As New Templ
    Public MemHandle_Spread1 As Short
    Public cXuserlists As Integer
    Public StatementGenerator As PDFfileCreator

    'TELESALES FUNCTIONS
    Public Function PadIt(ByVal sString As String, ByVal iSpaceInFront As Short, ByVal iSpaceInBack As Short) As String
        ' Fits trimmed text into a fixed width. A nonzero iSpaceInFront right-aligns the text into
        ' that many characters; otherwise it is left-aligned into iSpaceInBack characters.
        ' iSpaceInFront wins when both are nonzero.
        Dim strReturn As String = Nothing, sTMP As String = Nothing
        If iSpaceInFront <> 0 Then
            sTMP = Space(iSpaceInFront)
            ' Right of spaces plus text keeps the last n characters: PadIt("abc", 5, 0) gives two
            ' spaces then abc. Text longer than n loses characters from its start.
            strReturn = Right(sTMP & Trim(sString), iSpaceInFront)
        Else
            sTMP = Space(iSpaceInBack)
            ' Left of text plus spaces keeps the first n characters: PadIt("USD", 0, 5) gives USD
            ' plus two spaces. Longer text is cut at its end, and a width of 0 yields an empty
            ' string.
            strReturn = Left(Trim(sString) & sTMP, iSpaceInBack)
        End If
        Return strReturn
    End Function
    ''' <summary>
    ''' Lists the current customer's released IN, DM and FI documents that have a positive DocBal
    ''' and a DueDate before bpes.Today, oldest due date first, one line per document. AllCPny =
    ''' True drops the company condition; False limits the rows to bpes.CpnyID.
    ''' </summary>
    Public Function GetLateDocs(ByVal AllCPny As Boolean) As String
        ' sTmpStr starts as Nothing, so the function returns Nothing when no row matches. VB
        ' concatenation treats Nothing as empty, so the first row simply starts the text.
        Dim sPrefix As String = Nothing, sSqlStmt As String, sTmpStr As String = Nothing
        ' The customer comes from the global sdoCUSTOMER.bCustomer buffer, which must already hold
        ' the intended customer.
        If AllCPny = True Then
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                       "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            ' Same statement as the branch above plus CpnyID = bpes.CpnyID.
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                       "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If
        ' Fetches the first row into bARDoc2 and records the status in the global serr1. The loop
        ' keeps appending lines while that status is anything other than 9.
        serr1 = SqlFetch1(c2, sSqlStmt, bARDoc2)
        Do While serr1 <> 9
            With bARDoc2
                ' Known type codes get labels padded to 15 characters so reference numbers line
                ' up. Any other code is followed by a colon and twelve spaces, which also reaches
                ' 15 for a two-character code.
                Select Case Trim(.DocType)
                    Case "IN" : sPrefix = "Invoice:       "
                    Case "FI" : sPrefix = "Finance Chgs:  "
                    Case "DM" : sPrefix = "Debit Memo:    "
                    Case Else : sPrefix = Trim(.DocType) + ":            "
                End Select
                ' Line layout: label, trimmed reference number, due date exactly as DParm returns
                ' it (the service builders strip apostrophes, this one does not), balance,
                ' currency ID, newline. FormatCurrency with -1 uses the regional default number of
                ' decimals.
                sTmpStr = sTmpStr & _
                          sPrefix & _
                          Trim(.RefNbr_Renamed) + _
                          "   Due Date: " & DParm(.DueDate) & _
                          "   Balance: " & FormatCurrency(.CuryDocBal, -1, _
                                                          TriState.UseDefault, _
                                                          TriState.UseDefault, _
                                                          TriState.UseDefault) & _
                          "  " & Trim(.CuryId) & vbNewLine
            End With
            ' Advances c2 into bARDoc2. Once the status becomes 9 the loop ends, and the buffer is
            ' not reset.
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        GetLateDocs = sTmpStr
        Return sTmpStr
    End Function

    ''' <summary>
    ''' Same query and ordering as GetLateDocs. The only output difference is that each line puts
    ''' the trimmed DocDesc after the reference number, separated by one space.
    ''' </summary>
    Public Function GetLateDocs2(ByVal AllCpny As Boolean) As String
        Dim sPrefix As String = Nothing, sSqlStmt As String, sTmpStr As String = Nothing
        If AllCpny = True Then
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                       "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                       "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If
        ' Uses the same c2, bARDoc2 and serr1 as the other builders, so running another builder
        ' inside this loop would replace the cursor's rows and the buffer mid-iteration.
        serr1 = SqlFetch1(c2, sSqlStmt, bARDoc2)
        Do While serr1 <> 9
            With bARDoc2
                Select Case Trim(.DocType)
                    Case "IN" : sPrefix = "Invoice:       "
                    Case "FI" : sPrefix = "Finance Chgs:  "
                    Case "DM" : sPrefix = "Debit Memo:    "
                    Case Else : sPrefix = Trim(.DocType) + ":            "
                End Select
                sTmpStr = sTmpStr & _
                          sPrefix & _
                          Trim(.RefNbr_Renamed) & " " & Trim(.DocDesc) + _
                          "   Due Date: " & DParm(.DueDate) & _
                          "   Balance: " & FormatCurrency(.CuryDocBal, -1, _
                                                          TriState.UseDefault, _
                                                          TriState.UseDefault, _
                                                          TriState.UseDefault) & _
                          "  " & Trim(.CuryId) & vbNewLine
            End With
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        GetLateDocs2 = sTmpStr
        Return sTmpStr
    End Function

    ''' <summary>
    ''' Uses the overdue query of GetLateDocs, but each line shows DocDate instead of DueDate and
    ''' ends with ServiceCallID. Balance and currency are padded into fixed columns.
    ''' </summary>
    Public Function GetLateServiceDocs(ByVal AllCpny As Boolean) As String
        Dim sPrefix As String = Nothing, sSqlStmt As String, sTmpStr As String = Nothing
        If AllCpny = True Then
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                       "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DueDate < " & DParm(bpes.Today) & _
                       "  AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If
        serr1 = SqlFetch1(c2, sSqlStmt, bARDoc2)
        Do While serr1 <> 9
            With bARDoc2
                Select Case Trim(.DocType)
                    Case "IN" : sPrefix = "Invoice:       "
                    Case "FI" : sPrefix = "Finance Chgs:  "
                    Case "DM" : sPrefix = "Debit Memo:    "
                    Case Else : sPrefix = Trim(.DocType) + ":            "
                End Select
                ' Replace removes apostrophes from the DParm text. PadIt(…, 0, 12) left-aligns the
                ' formatted balance in 12 characters and PadIt(…, 0, 5) does the same for the
                ' currency ID in 5, cutting longer values. For example, a 7-character balance gets
                ' 5 trailing spaces.
                sTmpStr = sTmpStr & _
                          sPrefix & Trim(.RefNbr_Renamed) & "  Date: " & _
                          Replace(DParm(.DocDate), "'", "") & _
                          "   Balance: " & _
                          PadIt(FormatCurrency(.CuryDocBal, -1, _
                                               TriState.UseDefault, _
                                               TriState.UseDefault, _
                                               TriState.UseDefault), 0, 12) & _
                          "  " & PadIt(Trim(.CuryId), 0, 5) & _
                          "   Serv ID: " & Trim(.ServiceCallID) & vbNewLine
            End With
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        Return sTmpStr
    End Function

    ''' <summary>
    ''' Same line layout as GetLateServiceDocs, but the query has no DueDate condition. Every
    ''' released IN, DM or FI document with a positive DocBal is listed, still ordered by due date.
    ''' </summary>
    Public Function GetOpenServiceDocs(ByVal AllCpny As Boolean) As String
        Dim sPrefix As String = Nothing, sSqlStmt As String, sTmpStr As String = Nothing
        If AllCpny = True Then
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If
        ' Starts the shared c2 iteration; the result is Nothing when no row matches.
        serr1 = SqlFetch1(c2, sSqlStmt, bARDoc2)
        Do While serr1 <> 9
            With bARDoc2
                Select Case Trim(.DocType)
                    Case "IN" : sPrefix = "Invoice:       "
                    Case "FI" : sPrefix = "Finance Chgs:  "
                    Case "DM" : sPrefix = "Debit Memo:    "
                    Case Else : sPrefix = Trim(.DocType) + ":            "
                End Select
                sTmpStr = sTmpStr & _
                          sPrefix & Trim(.RefNbr_Renamed) & "  Date: " & _
                          Replace(DParm(.DocDate), "'", "") & _
                          "   Balance: " & _
                          PadIt(FormatCurrency(.CuryDocBal, -1, _
                                               TriState.UseDefault, _
                                               TriState.UseDefault, _
                                               TriState.UseDefault), 0, 12) & _
                          "  " & PadIt(Trim(.CuryId), 0, 5) & _
                          "   Serv ID: " & Trim(.ServiceCallID) & vbNewLine

            End With
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        Return sTmpStr
    End Function
    ''' <summary>
    ''' Open-document counterpart of GetLateDocs: it has no DueDate condition and puts two spaces
    ''' instead of three before Balance.
    ''' </summary>
    Public Function GetOpenDocs(ByVal AllCpny As Boolean) As String
        Dim sPrefix As String = Nothing, sSqlStmt As String, sTmpStr As String = Nothing
        If AllCpny = True Then
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If
        ' Same fetch loop and shared cursor as the other builders.
        serr1 = SqlFetch1(c2, sSqlStmt, bARDoc2)
        Do While serr1 <> 9
            With bARDoc2
                Select Case Trim(.DocType)
                    Case "IN" : sPrefix = "Invoice:       "
                    Case "FI" : sPrefix = "Finance Chgs:  "
                    Case "DM" : sPrefix = "Debit Memo:    "
                    Case Else : sPrefix = Trim(.DocType) + ":            "
                End Select
                sTmpStr = sTmpStr & _
                          sPrefix & _
                          Trim(.RefNbr_Renamed) + _
                          "   Due Date: " & DParm(.DueDate) & _
                          "  Balance: " & FormatCurrency(.CuryDocBal, -1, _
                                                         TriState.UseDefault, _
                                                         TriState.UseDefault, _
                                                         TriState.UseDefault) & _
                          "  " & Trim(.CuryId) & vbNewLine
            End With
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        GetOpenDocs = sTmpStr
        Return sTmpStr
    End Function

    ''' <summary>
    ''' Like GetOpenDocs, but with DocDesc after the reference number and labels one character
    ''' shorter.
    ''' </summary>
    Public Function GetOpenDocs2(ByVal AllCpny As Boolean) As String
        Dim sPrefix As String = Nothing, sSqlStmt As String, sTmpStr As String = Nothing
        If AllCpny = True Then
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        Else
            sSqlStmt = " Select * from ARDoc WHERE ARDoc.CustId = " & SParm(sdoCUSTOMER.bCustomer.CustId) & _
                       " AND ARDoc.CpnyID = " & SParm(bpes.CpnyID) & _
                       " AND ARDoc.Rlsed = 1 AND ARDoc.DocType IN ('IN','DM','FI') AND ARDoc.DocBal > 0 order by ardoc.duedate"
        End If
        serr1 = SqlFetch1(c2, sSqlStmt, bARDoc2)
        Do While serr1 <> 9
            With bARDoc2
                Select Case Trim(.DocType)
                    ' Labels here are 14 characters: Invoice: plus six spaces. A two-character
                    ' unknown code also reaches 14 with its colon and eleven spaces.
                    Case "IN" : sPrefix = "Invoice:      "
                    Case "FI" : sPrefix = "Finance Chgs: "
                    Case "DM" : sPrefix = "Debit Memo:   "
                    Case Else : sPrefix = Trim(.DocType) + ":           "
                End Select
                sTmpStr = sTmpStr & _
                          sPrefix & _
                          Trim(.RefNbr_Renamed) & " " & Trim(.DocDesc) + _
                          "   Due Date: " & DParm(.DueDate) & _
                          "  Balance: " & FormatCurrency(.CuryDocBal, -1, _
                                                         TriState.UseDefault, _
                                                         TriState.UseDefault, _
                                                         TriState.UseDefault) & _
                          "  " & Trim(.CuryId) & vbNewLine
            End With
            serr1 = SFetch1(c2, bARDoc2)
        Loop
        GetOpenDocs2 = sTmpStr
        Return sTmpStr
    End Function

    ''' <summary>
    ''' Resolves a field code, trimmed and upper-cased, to display text. Customer codes read
    ''' sdoCUSTOMER.bCustomer, USER codes read bUserrec, and PROJECTID and IVCUSTID read
    ''' sdoARDOC.bARDoc, so those buffers must be loaded first. sDataField is ByRef but is only
    ''' read.
    ''' </summary>
    Public Function GetDataFieldText(ByRef sDataField As String) As String
        Dim sText As String = "", nPosition As Int16, sTmpStr As String = Nothing, dtePlusDays As Integer
        Select Case UCase(Trim(sDataField))
            Case "CUUSER1" : sText = Trim(sdoCUSTOMER.bCustomer.User1)
            Case "CUUSER2" : sText = Trim(sdoCUSTOMER.bCustomer.User2)
            Case "CUUSER3" : sText = CStr(sdoCUSTOMER.bCustomer.User3)
            Case "CUUSER4" : sText = CStr(sdoCUSTOMER.bCustomer.User4)
            Case "CUUSER5" : sText = Trim(sdoCUSTOMER.bCustomer.User5)
            Case "CUUSER6" : sText = Trim(sdoCUSTOMER.bCustomer.User6)
            Case "CUUSER7" : sText = DateToStr(sdoCUSTOMER.bCustomer.User7)
            Case "CUUSER8" : sText = DateToStr(sdoCUSTOMER.bCustomer.User8)
            Case "CUADDR1" : sText = Trim(sdoCUSTOMER.bCustomer.Addr1)
            Case "CUADDR2" : sText = Trim(sdoCUSTOMER.bCustomer.Addr2)
            ' Joined as City, State, then two spaces and Zip. Blank parts still leave their
            ' separators, so an empty address gives a comma and spaces.
            Case "CUCSZ" : sText = Trim(sdoCUSTOMER.bCustomer.City) & ", " & Trim(sdoCUSTOMER.bCustomer.State) & "  " & Trim(sdoCUSTOMER.bCustomer.Zip)
            Case "CUSAL" : sText = Trim(sdoCUSTOMER.bCustomer.Salut)
            Case "CUNAME"
                ' A tilde marks two parts that are swapped, so Last~First becomes First Last. A
                ' leading tilde is just removed. Without a tilde, the stored name is returned
                ' untrimmed.
                nPosition = InStr(sdoCUSTOMER.bCustomer.Name, "~")
                If nPosition = 0 Then
                    sText = sdoCUSTOMER.bCustomer.Name
                ElseIf nPosition = 1 Then
                    sText = Mid(sdoCUSTOMER.bCustomer.Name, 2)
                Else
                    ' For Last~First, nPosition is 5: Mid from 6 takes First and Left of 4 takes
                    ' Last, each trimmed, joined by one space.
                    sText = Trim(Mid(sdoCUSTOMER.bCustomer.Name, nPosition + 1)) & " " & Trim(Left(sdoCUSTOMER.bCustomer.Name, nPosition - 1))
                End If
            Case "CUATTN" : sText = Trim(sdoCUSTOMER.bCustomer.Attn)
            Case "CUPHONE"
                ' Expects at least ten characters after trimming: 1234567890 becomes (123)
                ' 456-7890. Characters past the tenth are dropped, and a shorter value makes
                ' Substring throw ArgumentOutOfRangeException.
                sTmpStr = Trim(sdoCUSTOMER.bCustomer.Phone)
                sText = String.Format("({0}) {1}-{2}", _
                                      sTmpStr.Substring(0, 3), _
                                      sTmpStr.Substring(3, 3), _
                                      sTmpStr.Substring(6, 4))
            Case "CUBADDR1" : sText = Trim(sdoCUSTOMER.bCustomer.BillAddr1)
            Case "CUBADDR2" : sText = Trim(sdoCUSTOMER.bCustomer.BillAddr2)
            Case "CUBCSZ" : sText = Trim(sdoCUSTOMER.bCustomer.BillCity) & ", " & Trim(sdoCUSTOMER.bCustomer.BillState) & "  " & Trim(sdoCUSTOMER.bCustomer.BillZip)
            Case "CUBSAL" : sText = Trim(sdoCUSTOMER.bCustomer.BillSalut)
            Case "CUBNAME" : sText = Trim(sdoCUSTOMER.bCustomer.BillName)
            Case "CUBATTN" : sText = Trim(sdoCUSTOMER.bCustomer.BillAttn)
            Case "CUBPHONE"
                ' Same ten-character layout and length requirement as CUPHONE, applied to the
                ' billing phone.
                sTmpStr = Trim(sdoCUSTOMER.bCustomer.BillPhone)
                sText = String.Format("({0}) {1}-{2}", _
                                      sTmpStr.Substring(0, 3), _
                                      sTmpStr.Substring(3, 3), _
                                      sTmpStr.Substring(6, 4))
            ' The CBAL codes format bMyar_balances: CBAL is currbal, and CBAL00 to CBAL04 are
            ' agebal00 to agebal04, each with the regional default digits.
            Case "CBAL" : sText = FormatCurrency(bMyar_balances.currbal, -1, _
                                                 TriState.UseDefault, _
                                                 TriState.UseDefault, _
                                                 TriState.UseDefault)
            Case "CBAL00" : sText = FormatCurrency(bMyar_balances.agebal00, -1, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault)
            Case "CBAL01" : sText = FormatCurrency(bMyar_balances.agebal01, -1, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault)
            Case "CBAL02" : sText = FormatCurrency(bMyar_balances.agebal02, -1, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault)
            Case "CBAL03" : sText = FormatCurrency(bMyar_balances.agebal03, -1, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault)
            Case "CBAL04" : sText = FormatCurrency(bMyar_balances.agebal04, -1, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault, _
                                                   TriState.UseDefault)
            Case "CUSTID" : sText = Trim(sdoCUSTOMER.bCustomer.CustId)

            ' DatePlusDays writes its result into dtePlusDays, which is read as an eight-digit
            ' yyyyMMdd number. It is rendered as the full month name, the day without a leading
            ' zero, and the four-digit year, in the current culture. A value that is not eight
            ' valid date digits makes ParseExact throw FormatException.
            Case "15DAYS"
                DatePlusDays(bpes.Today, 15, dtePlusDays)
                sText = Date.ParseExact(CStr(dtePlusDays), "yyyyMMdd", Nothing).ToString("MMMM d, yyyy")
            Case "30DAYS"
                DatePlusDays(bpes.Today, 30, dtePlusDays)
                sText = Date.ParseExact(CStr(dtePlusDays), "yyyyMMdd", Nothing).ToString("MMMM d, yyyy")
            Case "45DAYS"
                DatePlusDays(bpes.Today, 45, dtePlusDays)
                sText = Date.ParseExact(CStr(dtePlusDays), "yyyyMMdd", Nothing).ToString("MMMM d, yyyy")
            Case "90DAYS"
                DatePlusDays(bpes.Today, 90, dtePlusDays)
                sText = Date.ParseExact(CStr(dtePlusDays), "yyyyMMdd", Nothing).ToString("MMMM d, yyyy")
            ' USER codes come from bUserrec. USERPHONE has the same ten-character requirement as
            ' CUPHONE.
            Case "USERNAME" : sText = Trim(bUserrec.UserName)
            Case "USERLOC" : sText = Trim(bUserrec.Location)
            Case "USERPHONE"
                sTmpStr = Trim(bUserrec.Phone)
                sText = String.Format("({0}) {1}-{2}", _
                                      sTmpStr.Substring(0, 3), _
                                      sTmpStr.Substring(3, 3), _
                                      sTmpStr.Substring(6, 4))
            Case "USEREMAIL" : sText = Trim(bUserrec.EMailAddress)
            Case "PROJECTID" : sText = Trim(sdoARDOC.bARDoc.ProjectID)
            Case "IVCUSTID" : sText = Trim(sdoARDOC.bARDoc.CustId)
            ' These codes pass False, so the lists are limited to bpes.CpnyID. COPENDOCC through
            ' CLTEDOCSC2 further down pass True and list documents of every company. The codes
            ' ending in 2 use the variants that include DocDesc.
            Case "COPENDOCS" : sText = GetOpenDocs(False)
            Case "CLATEDOCS" : sText = GetLateDocs(False)
            Case "CSRVOPDOCS" : sText = GetOpenServiceDocs(False)
            Case "CSRVLTDOCS" : sText = GetLateServiceDocs(False)
            Case "COPENDOCS2" : sText = GetOpenDocs2(False)
            Case "CLATEDOCS2" : sText = GetLateDocs2(False)
            ' The codes ending in C read bMyCpnyar_balances in the same field order as the CBAL
            ' codes.
            Case "CBALC" : sText = FormatCurrency(bMyCpnyar_balances.currbal, -1, _
                                                  TriState.UseDefault, _
                                                  TriState.UseDefault, _
                                                  TriState.UseDefault)
            Case "CBAL00C" : sText = FormatCurrency(bMyCpnyar_balances.agebal00, -1, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault)
            Case "CBAL01C" : sText = FormatCurrency(bMyCpnyar_balances.agebal01, -1, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault)
            Case "CBAL02C" : sText = FormatCurrency(bMyCpnyar_balances.agebal02, -1, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault)
            Case "CBAL03C" : sText = FormatCurrency(bMyCpnyar_balances.agebal03, -1, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault)
            Case "CBAL04C" : sText = FormatCurrency(bMyCpnyar_balances.agebal04, -1, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault, _
                                                    TriState.UseDefault)
            Case "COPENDOCC" : sText = GetOpenDocs(True)
            Case "CLATEDOCC" : sText = GetLateDocs(True)
            Case "CSRVOPDOCC" : sText = GetOpenServiceDocs(True)
            Case "CSRVLTDOCC" : sText = GetLateServiceDocs(True)
            Case "COPNDOCSC2" : sText = GetOpenDocs2(True)
            Case "CLTEDOCSC2" : sText = GetLateDocs2(True)
            ' An unknown or blank code gives an empty string. The document-list cases can still
            ' return Nothing when no rows match.
            Case Else : sText = ""
        End Select
        GetDataFieldText = sText
        Return sText
    End Function
    ''' <summary>
    ''' Saves a collector note for the current customer and user in one transaction, optionally
    ''' marking earlier actions complete first. strCompleteActions and strAssociateInv count as on
    ''' only when they trim to "1". All parameters are ByRef, but none is assigned here.
    ''' </summary>
    Public Sub AddNote(ByRef sNote As String, _
                       ByRef sRefNbr As String, _
                       ByRef strContactId As String, _
                       ByRef strActionid As String, _
                       ByRef strActionType As String, _
                       ByRef strActionDesc As String, _
                       ByRef dteNextActionDte As Integer, _
                       ByRef strActionStatus As String, _
                       ByRef strCompleteActions As String, _
                       ByRef strAssociateInv As String)

        ' sNoteArray has slots 0 to 8, but only slots 1 to 8 are filled and sent, as eight
        ' 255-character pieces.
        Dim sNoteArray(8) As String, sTmpNote As String
        Dim nStart As Short, sNewInvRefNbr As String = Nothing
        sTmpNote = RTrim(sNote)
        nStart = 1

        ' Cuts the right-trimmed note into 255-character pieces: a 600-character note fills slots
        ' 1 and 2 with 255 each and slot 3 with 90. The loop stops after slot 8, so text beyond
        ' 2040 characters is not saved, and unused slots stay Nothing.
        Do
            If Len(sTmpNote) <= 255 Then
                sNoteArray(nStart) = sTmpNote
                Exit Do
            Else
                sNoteArray(nStart) = Left(sTmpNote, 255)
                sTmpNote = Right(sTmpNote, Len(sTmpNote) - 255)
                nStart = nStart + 1
            End If
        Loop While nStart <= 8
        ' The reference number is attached only when sRefNbr is nonblank and strAssociateInv is 1.
        ' Otherwise an empty string is stored and passed on.
        sNewInvRefNbr = ""
        If Trim(sRefNbr) <> "" Then
            If Trim(strAssociateInv) = "1" Then
                sNewInvRefNbr = Trim(sRefNbr)
            End If
        End If

        ' The completion call and the insert run between TranBeg and TranEnd, so they belong to
        ' the same transaction.
        TranBeg(-1)
        ' With completion on, XComplete_RefNbr gets customer, reference number and user when
        ' strAssociateInv is 1; otherwise XComplete_All gets customer and user. If strAssociateInv
        ' is 1 but sRefNbr is blank, the reference number passed is empty.
        If Trim(strCompleteActions) = "1" Then
            If Trim(strAssociateInv) = "1" Then
                sql(CSR_XCOLLECTORNOTES, "XComplete_RefNbr" & SParm(sdoCUSTOMER.bCustomer.CustId) & SParm(sNewInvRefNbr) & SParm(bpes.UserId))
            Else
                sql(CSR_XCOLLECTORNOTES, "XComplete_All" & SParm(sdoCUSTOMER.bCustomer.CustId) & SParm(bpes.UserId))
            End If
        End If
        ' Argument order is customer, user, reference number, contact, the eight note pieces,
        ' action ID, type, description, next-action date through DParm, and status. Inserting or
        ' removing one would shift every later argument.
        sql(CSR_XCOLLECTORNOTES, "XCollector_Insert_Notes" & SParm(Trim(sdoCUSTOMER.bCustomer.CustId)) & SParm(Trim(bpes.UserId)) & SParm(Trim(sNewInvRefNbr)) & _
        SParm(Trim(strContactId)) & SParm(sNoteArray(1)) & SParm(sNoteArray(2)) & SParm(sNoteArray(3)) & SParm(sNoteArray(4)) & SParm(sNoteArray(5)) & SParm(sNoteArray(6)) & SParm(sNoteArray(7)) & SParm(sNoteArray(8)) & _
        SParm(strActionid) & SParm(strActionType) & SParm(strActionDesc) & DParm(dteNextActionDte) & SParm(strActionStatus))
        TranEnd()
    End Sub

    ''' <summary>
    ''' Returns True only when EmailLogic_DoesCustomerBelongToME finds the customer for the current
    ''' user and CustomerSetup_IncludeStatementsCheckBox is nonzero. The membership query runs
    ''' first, so it executes even when the checkbox is 0.
    ''' </summary>
    Public Function EmailLogic_IncludeThisCustomer(ByVal CustomerID As String, ByVal CustomerSetup_IncludeStatementsCheckBox As Short, ByVal IncludeARStatementsFlag As Boolean) As Boolean
        Dim blnReturn As Boolean = EmailLogic_DoesCustomerBelongToME(CustomerID)
        If blnReturn = False Then
            Return False
        End If

        'Logic to remove this user from the list, if the CustomerSetup_IncludeStatementsCheckBox is FALSE.
        Dim blnLocal As Boolean = True
        If CustomerSetup_IncludeStatementsCheckBox = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Checks XUSERCUSTLIST for a row with this customer and bpes.UserId, both trimmed. It returns
    ''' True when SqlFetch1 reports any status other than 9.
    ''' </summary>
    Public Function EmailLogic_DoesCustomerBelongToME(ByVal CustomerID As String) As Boolean
        Dim sqlret As Short = 0
        ' Copying nxusercustlist into bxusercustlist makes the buffer start from that instance's
        ' values rather than from an earlier lookup's row.
        bxusercustlist.CopyClass(nxusercustlist)
        ' CustomerID.Trim throws NullReferenceException when CustomerID is Nothing. Only the first
        ' matching row is fetched, since existence is all the result depends on.
        Dim sqlstmt As String = String.Format("select * from XUSERCUSTLIST where custid = {0} and userid = {1} ", SParm(CustomerID.Trim), SParm(bpes.UserId.Trim))
        sqlret = SqlFetch1(CSR_XUSERCUSTLIST, sqlstmt, bxusercustlist)
        If sqlret <> 9 Then
            Return True
        End If
        Return False

    End Function

    ''' <summary>
    ''' Single-field data object: ListID, a 15-character string bound at index 0.
    ''' </summary>
    Public Class MyList
        Inherits Solomon.Kernel.SolomonDataObject

        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=15)> _
        Public Property ListID() As String
            Get
                ' The name string passed to GetPropertyValue and SetPropertyValue is the key for
                ' the stored value. Every property in these classes follows this pattern with its
                ' own name.
                Return GetPropertyValue("ListID")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ListID", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Two-field data object: a Short Remove at index 0 and a 30-character CustName at index 1.
    ''' </summary>
    Public Class MyRemove
        Inherits Solomon.Kernel.SolomonDataObject

        <Solomon.Kernel.DataBinding(PropertyIndex:=0)> _
        Public Property Remove() As Short
            Get
                Return GetPropertyValue("Remove")
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("Remove", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=30)> _
        Public Property CustName() As String
            Get
                Return GetPropertyValue("CustName")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CustName", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Data object with 28 bound properties at indices 0 to 27 in declaration order. It starts with
    ''' Action and CustId, then covers six families (Total, Current, Thirty, Sixty, Ninety, Over),
    ''' each as a Double value, a Short Chk, a two-character Opp and a three-character Cond. Status
    ''' and includeStmtChk come last.
    ''' </summary>
    Public Class Unbound
        Inherits Solomon.Kernel.SolomonDataObject

        ''' <summary>
        ''' Action is bound as a one-character string.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=1)> _
        Public Property Action() As String
            Get
                Return GetPropertyValue("Action")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Action", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=1, StringSize:=15)> _
        Public Property CustId() As String
            Get
                Return GetPropertyValue("CustId")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CustId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Indices 2 to 7 hold the six Double values. In each later group a member's index is its
        ''' value's index plus 6, 12 or 18: Total is 2, TotalChk 8, TotalOpp 14, TotalCond 20.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=2)> _
        Public Property Total() As Double
            Get
                Return GetPropertyValue("Total")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("Total", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=3)> _
        Public Property Current() As Double
            Get
                Return GetPropertyValue("Current")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("Current", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=4)> _
        Public Property Thirty() As Double
            Get
                Return GetPropertyValue("Thirty")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("Thirty", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=5)> _
        Public Property Sixty() As Double
            Get
                Return GetPropertyValue("Sixty")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("Sixty", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=6)> _
        Public Property Ninety() As Double
            Get
                Return GetPropertyValue("Ninety")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("Ninety", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=7)> _
        Public Property Over() As Double
            Get
                Return GetPropertyValue("Over")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("Over", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=8)> _
        Public Property TotalChk() As Short
            Get
                Return GetPropertyValue("TotalChk")
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("TotalChk", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=9)> _
        Public Property CurrentChk() As Short
            Get
                Return GetPropertyValue("CurrentChk")
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("CurrentChk", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=10)> _
        Public Property ThirtyChk() As Short
            Get
                Return GetPropertyValue("ThirtyChk")
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("ThirtyChk", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=11)> _
        Public Property SixtyChk() As Short
            Get
                Return GetPropertyValue("SixtyChk")
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("SixtyChk", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=12)> _
        Public Property NinetyChk() As Short
            Get
                Return GetPropertyValue("NinetyChk")
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("NinetyChk", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=13)> _
        Public Property OverChk() As Short
            Get
                Return GetPropertyValue("OverChk")
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("OverChk", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=14, StringSize:=2)> _
        Public Property TotalOpp() As String
            Get
                Return GetPropertyValue("TotalOpp")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("TotalOpp", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=15, StringSize:=2)> _
        Public Property CurrentOpp() As String
            Get
                Return GetPropertyValue("CurrentOpp")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CurrentOpp", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=16, StringSize:=2)> _
        Public Property ThirtyOpp() As String
            Get
                Return GetPropertyValue("ThirtyOpp")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ThirtyOpp", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=17, StringSize:=2)> _
        Public Property SixtyOpp() As String
            Get
                Return GetPropertyValue("SixtyOpp")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SixtyOpp", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=18, StringSize:=2)> _
        Public Property NinetyOpp() As String
            Get
                Return GetPropertyValue("NinetyOpp")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("NinetyOpp", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=19, StringSize:=2)> _
        Public Property OverOpp() As String
            Get
                Return GetPropertyValue("OverOpp")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("OverOpp", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=20, StringSize:=3)> _
        Public Property TotalCond() As String
            Get
                Return GetPropertyValue("TotalCond")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("TotalCond", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=21, StringSize:=3)> _
        Public Property CurrentCond() As String
            Get
                Return GetPropertyValue("CurrentCond")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CurrentCond", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=22, StringSize:=3)> _
        Public Property ThirtyCond() As String
            Get
                Return GetPropertyValue("ThirtyCond")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ThirtyCond", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=23, StringSize:=3)> _
        Public Property SixtyCond() As String
            Get
                Return GetPropertyValue("SixtyCond")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("SixtyCond", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=24, StringSize:=3)> _
        Public Property NinetyCond() As String
            Get
                Return GetPropertyValue("NinetyCond")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("NinetyCond", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=25, StringSize:=3)> _
        Public Property OverCond() As String
            Get
                Return GetPropertyValue("OverCond")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("OverCond", Value)
            End Set
        End Property

        ''' <summary>
        ''' Status is a one-character string at index 26.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=26, StringSize:=1)> _
        Public Property Status() As String
            Get
                Return GetPropertyValue("Status")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("Status", Value)
            End Set
        End Property

        ''' <summary>
        ''' includeStmtChk takes the last index, 27, so the next free index is 28.
        ''' </summary>
        <Solomon.Kernel.DataBinding(PropertyIndex:=27)> _
        Public Property includeStmtChk() As Short
            Get
                Return GetPropertyValue("includeStmtChk")
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("includeStmtChk", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Single bound field: a 15-character CustId at index 0.
    ''' </summary>
    Public Class Balances
        Inherits Solomon.Kernel.SolomonDataObject

        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=15)> _
        Public Property CustId() As String
            Get
                Return GetPropertyValue("CustId")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("CustId", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Aging-balance data object: five Doubles agebal00 to agebal04 at indices 0 to 4, currbal at
    ''' 5, avgdaystopay at 6 and a Short recordcount at 7. GetDataFieldText reads only currbal and
    ''' the five agebal fields.
    ''' </summary>
    Public Class Myar_balances
        Inherits Solomon.Kernel.SolomonDataObject

        <Solomon.Kernel.DataBinding(PropertyIndex:=0)> _
        Public Property agebal00() As Double
            Get
                Return GetPropertyValue("agebal00")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("agebal00", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=1)> _
        Public Property agebal01() As Double
            Get
                Return GetPropertyValue("agebal01")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("agebal01", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=2)> _
        Public Property agebal02() As Double
            Get
                Return GetPropertyValue("agebal02")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("agebal02", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=3)> _
        Public Property agebal03() As Double
            Get
                Return GetPropertyValue("agebal03")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("agebal03", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=4)> _
        Public Property agebal04() As Double
            Get
                Return GetPropertyValue("agebal04")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("agebal04", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=5)> _
        Public Property currbal() As Double
            Get
                Return GetPropertyValue("currbal")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("currbal", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=6)> _
        Public Property avgdaystopay() As Double
            Get
                Return GetPropertyValue("avgdaystopay")
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("avgdaystopay", Value)
            End Set
        End Property

        <Solomon.Kernel.DataBinding(PropertyIndex:=7)> _
        Public Property recordcount() As Short
            Get
                Return GetPropertyValue("recordcount")
            End Get
            Set(ByVal Value As Short)
                SetPropertyValue("recordcount", Value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One bound field, a 10-character TEMPLID. bTempl, bEmailTempl, bAction and their n partners
    ''' all use this class.
    ''' </summary>
    Public Class Templ
        Inherits Solomon.Kernel.SolomonDataObject

        <Solomon.Kernel.DataBinding(PropertyIndex:=0, StringSize:=10)> _
        Public Property TEMPLID() As String
            Get
                Return GetPropertyValue("TEMPLID")
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("TEMPLID", Value)
            End Set
        End Property
    End Class
End Module
