' Loads a customer into the form and fills the contact fields shown beside it. When a customer ID
' is checked, GetCustomer reads the balance summaries, the customer record and its extension
' record, then calls SetContactID with an empty contact ID before reloading both grids and
' redrawing the form. SetContactID builds bUnboundContact from the customer's bill-to data or from
' a note contact whose address type selects the address source. The buttons open other
' applications with the current customer ID, or open the document form in e-mail mode.
Imports XC14400.Global_Renamed.clsGeneratedDoc

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "Contact"
    Private Sub SetContactID(ByRef strContact As String)
        Dim strCustomer As String
        Dim strWhere As String

        ' The ID is kept before the copy from nCustomer overwrites the buffer, because both the
        ' re-fetch and the note contact lookup need it.
        strCustomer = sdoCUSTOMER.bCustomer.CustId
        Call sdoCUSTOMER.bCustomer.CopyClass(sdoCUSTOMER.nCustomer)
        strWhere = "Customer_All" & SParm(strCustomer)
        Call sql(CSR_CUSTOMER, strWhere)
        serr1 = SFetch1(CSR_CUSTOMER, sdoCUSTOMER.bCustomer)

        ' Name, attention and phone come from the customer first and are overwritten only if a
        ' note contact is found.
        bUnboundContact.Name = sdoCUSTOMER.bCustomer.BillName
        bUnboundContact.Attn = sdoCUSTOMER.bCustomer.BillAttn
        bUnboundContact.Phone = sdoCUSTOMER.bCustomer.BillPhone

        Call bxnotecontact.CopyClass(nxnotecontact)
        strWhere = "XNoteContact_CustID_ContactID" & SParm(strCustomer) & _
                    SParm(strContact)
        serr1 = SqlFetch1(CSR_XNoteContact, strWhere, bxnotecontact)
        ' A status of 9, the same status that raises the not-found message below, means no note
        ' contact matched, as may happen for the empty ID that GetCustomer passes. The bill-to
        ' fields are then used, with the e-mail taken from whatever bxcustext already holds;
        ' GetCustomer loads it just before this call.
        If serr1 = 9 Then
            bUnboundContact.Addr1 = Trim(sdoCUSTOMER.bCustomer.BillAddr1)
            bUnboundContact.Addr2 = Trim(sdoCUSTOMER.bCustomer.BillAddr2)
            bUnboundContact.City = Trim(sdoCUSTOMER.bCustomer.BillCity)
            bUnboundContact.State = Trim(sdoCUSTOMER.bCustomer.BillState)
            bUnboundContact.Zip = Trim(sdoCUSTOMER.bCustomer.BillZip)
            bUnboundContact.Salut = Trim(sdoCUSTOMER.bCustomer.BillSalut)
            bUnboundContact.emailaddr = Trim(bxcustext.billtoemailaddr)
        Else
            bUnboundContact.Name = bxnotecontact.name
            bUnboundContact.Attn = bxnotecontact.attn
            bUnboundContact.Phone = bxnotecontact.phone
            ' The address type chooses the address source: "ST" reads a ship-to address, "BT"
            ' reads the customer's bill-to fields, "OM" reads a customer contact record, and any
            ' other value reads a general address record.
            Select Case Trim(bxnotecontact.addresstype)
                Case "ST"
                    serr1 = SqlFetch1(CSR_SOAddress, "SOAddress_CustID_ShipToID" & SParm(strCustomer) & _
                                        SParm(bxnotecontact.addrid), sdosoaddress.bSOAddress)
                    ' If the lookup returns 9, the address fields keep the values they held before
                    ' this call.
                    If serr1 <> 9 Then
                        bUnboundContact.Addr1 = Trim(sdosoaddress.bSOAddress.Addr1)
                        bUnboundContact.Addr2 = Trim(sdosoaddress.bSOAddress.Addr2)
                        bUnboundContact.City = Trim(sdosoaddress.bSOAddress.City)
                        bUnboundContact.State = Trim(sdosoaddress.bSOAddress.State)
                        bUnboundContact.Zip = Trim(sdosoaddress.bSOAddress.Zip)
                        bUnboundContact.Salut = Trim(bxnotecontact.attn)
                        bUnboundContact.emailaddr = sdosoaddress.bSOAddress.EMailAddr

                    End If
                Case "BT" 'Customer
                    bUnboundContact.Addr1 = Trim(sdoCUSTOMER.bCustomer.BillAddr1)
                    bUnboundContact.Addr2 = Trim(sdoCUSTOMER.bCustomer.BillAddr2)
                    bUnboundContact.City = Trim(sdoCUSTOMER.bCustomer.BillCity)
                    bUnboundContact.State = Trim(sdoCUSTOMER.bCustomer.BillState)
                    bUnboundContact.Zip = Trim(sdoCUSTOMER.bCustomer.BillZip)
                    bUnboundContact.Salut = Trim(sdoCUSTOMER.bCustomer.BillSalut)
                    ' The extension record is re-read here so that the bill-to e-mail matches the
                    ' current customer.
                    Call bxcustext.CopyClass(nxcustext)
                    strWhere = "XCustExt_CustID" & SParm(strCustomer)
                    Call sql(CSR_XCUSTEXT, strWhere)
                    serr1 = SFetch1(CSR_XCUSTEXT, bxcustext)
                    bUnboundContact.emailaddr = Trim(bxcustext.billtoemailaddr)
                Case "OM" 'Other
                    serr1 = SqlFetch1(CSR_CustContact, "CustContact_All" & SParm(strCustomer) & _
                                         SParm(bxnotecontact.addrid), sdoCustContact.bCustContact)
                    If serr1 <> 9 Then
                        bUnboundContact.Addr1 = Trim(sdoCustContact.bCustContact.Addr1)
                        bUnboundContact.Addr2 = Trim(sdoCustContact.bCustContact.Addr2)
                        bUnboundContact.City = Trim(sdoCustContact.bCustContact.City)
                        bUnboundContact.State = Trim(sdoCustContact.bCustContact.State)
                        bUnboundContact.Zip = Trim(sdoCustContact.bCustContact.Zip)
                        bUnboundContact.Salut = Trim(sdoCustContact.bCustContact.Salut)
                        bUnboundContact.emailaddr = Trim(sdoCustContact.bCustContact.EmailAddr)
                    End If
                Case Else
                    serr1 = SqlFetch1(CSR_Address, "Address_All" & SParm(bxnotecontact.addrid), sdoADDRESS.bAddress)
                    ' The status goes into serr2 so that the address status in serr1 is not lost;
                    ' both are tested below.
                    serr2 = SqlFetch1(CSR_XSIAddrEXT, "select * from XSIADDREXT where addrid = " & SParm(bxnotecontact.addrid), bxsiaddrext)
                    If serr1 <> 9 Then
                        bUnboundContact.Addr1 = Trim(sdoADDRESS.bAddress.Addr1)
                        bUnboundContact.Addr2 = Trim(sdoADDRESS.bAddress.Addr2)
                        bUnboundContact.City = Trim(sdoADDRESS.bAddress.City)
                        bUnboundContact.State = Trim(sdoADDRESS.bAddress.State)
                        bUnboundContact.Zip = Trim(sdoADDRESS.bAddress.Zip)
                        bUnboundContact.Salut = Trim(sdoADDRESS.bAddress.Salut)
                        If serr2 <> 9 Then
                            bUnboundContact.emailaddr = bxsiaddrext.emailaddr
                        Else
                            ' The e-mail extension is missing but the address exists, so the user
                            ' is told and the bill-to e-mail is used instead.
                            MessBox("No Shared Info Address Email found, using Bill To Email instead.", 64, "Record Not Found")
                            bUnboundContact.emailaddr = Trim(bxcustext.billtoemailaddr)
                        End If
                    End If
            End Select
        End If

        ' The form is redrawn so that the new contact values appear.
        DispFields(Me, PNULL, PNULL)
    End Sub
#End Region

#Region "Customer Functions"

    'This Sets everything. If they changed the customer by selecting from the cust lookup, everything
    'loads correctly.
    Private Sub cCustID_Chk(ByRef ChkStrg As String, ByRef Retval As Short) Handles cCustID.ChkEvent
        ' The whole customer is loaded before the check returns, so choosing from the lookup also
        ' refreshes the grids and the contact.
        Call GetCustomer(ChkStrg)
        txtNewNote.Text = ""

        ' The "<SELECT>" entry still runs the load above, and then sets Retval to 0.
        If ChkStrg.Trim.ToUpper = "<SELECT>" Then
            Retval = 0
        End If

    End Sub

    Public Sub GetCustomer(ByRef ChkStrg As String)
        Dim strTmp As String

        Call SetLevelChg(0, 4)

        ' The buffer is cleared first, so a failed fetch leaves default values instead of the
        ' previous customer's totals.
        Call bMyar_balances.CopyClass(nMyar_balances)
        strTmp = "XARBalSum_Custid" & SParm(ChkStrg)
        sql(CSR_MYAR_BALANCES, strTmp)
        serr1 = SGroupFetch1(CSR_MYAR_BALANCES, bMyar_balances)
        If serr1 <> 9 Then
            ' The fetch returns the sum of days-to-pay plus a record count, and dividing gives the
            ' average: a sum of 90 over 3 records becomes 30. A zero count is set to 0 to avoid
            ' dividing by zero.
            If bMyar_balances.recordcount = 0 Then
                bMyar_balances.avgdaystopay = 0
            Else
                bMyar_balances.avgdaystopay = bMyar_balances.avgdaystopay / bMyar_balances.recordcount
            End If
        Else
            bMyar_balances.avgdaystopay = 0
        End If
        ' AvgDayToPay
        Call bMyCpnyar_balances.CopyClass(nMyCpnyar_balances)
        ' The same totals are computed again, limited to the current company and matched with LIKE
        ' on the customer ID. The result goes into a separate buffer, and its status in serr3 is
        ' not tested here.
        strTmp = vbTab & "SELECT Sum(agebal00), Sum(agebal01), Sum(agebal02), Sum(agebal03), " & _
                vbTab & "Sum(agebal04), Sum(currbal), Sum(AvgDayToPay), Count(*) " & _
                vbTab & "FROM AR_Balances " & _
                vbTab & "WHERE CustID LIKE " & SParm(ChkStrg) & _
                " AND CPNYID = " & SParm(bpes.CpnyID)
        sql(CSR_MYAR_BALANCES, strTmp)
        serr3 = SGroupFetch1(CSR_MYAR_BALANCES, bMyCpnyar_balances)


        Call sdoCUSTOMER.bCustomer.CopyClass(sdoCUSTOMER.nCustomer)
        strTmp = "Customer_All" & SParm(ChkStrg)
        sql(CSR_CUSTOMER, strTmp)
        serr1 = SFetch1(CSR_CUSTOMER, sdoCUSTOMER.bCustomer)

        Call bxcustext.CopyClass(nxcustext)
        strTmp = "XCustExt_CustID" & SParm(ChkStrg)
        sql(CSR_XCUSTEXT, strTmp)
        serr1 = SFetch1(CSR_XCUSTEXT, bxcustext)

        ' The ID is set after the fetch, so the buffer carries the entered ID even when no
        ' customer was found. SetContactID reads it, so this line must run before the call below.
        sdoCUSTOMER.bCustomer.CustId = Trim(ChkStrg)
        ' The contact ID is cleared so that the contact fields start from the customer's bill-to
        ' data.
        bUnbound.ContactID = ""
        SetContactID("")

        ' Both grids are reloaded after the customer and contact are set.
        DetailLoad(Spread1)
        DetailLoad(Spread2)

        txtCurrentNote2.Text = ""

        lblLineNbr.Text = ""

        DispFields(Me, CNULL, CNULL)
    End Sub

    Private Sub chkMultiCurr_Chk(ByRef ChkStrg As String, ByRef Retval As Short) Handles chkMultiCurr.ChkEvent
        ' Zero hides the currency balance and original amount fields, and any other number shows
        ' them.
        If CDbl(ChkStrg) = 0 Then
            MSetProp(cCuryDocBal_2, "visible", False)
            MSetProp(cCuryOrigDocAmt_2, "visible", False)
        Else
            MSetProp(cCuryDocBal_2, "visible", True)
            MSetProp(cCuryOrigDocAmt_2, "visible", True)
        End If
    End Sub

    Private Sub cmdContacts_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdContacts.Click

        Dim Param1 As String = "XC16500"
        ' The customer ID and the current contact ID are joined with PRMSEP into one parameter
        ' string.
        Dim Param2 As String = bCustomer.CustId & PRMSEP & (bUnbound.ContactID)

        CallApplic(Param1, Param2)
    End Sub


    Private Sub cmdCustMaint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCustMaint.Click

        Dim Param1 As String = "0826000"


        CallApplic(Param1, bCustomer.CustId)

    End Sub

    Private Sub cmdEMail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEMail.Click

        EmailCust("NORMAL")

    End Sub
#End Region

#Region "Email Button"
    ''' <summary>
    ''' A missing contact e-mail only warns, while a missing customer stops the call; this order
    ''' means both messages can appear.
    ''' </summary>
    Private Sub EmailCust(ByVal sMode As String)

        If Trim(bUnboundContact.emailaddr) = "" Then
            MessBox("No email for contact - you will need to manually enter it for this email.", 48, "Invalid email")
        End If

        If isCustomerIDValid(bCustomer.CustId) = False Then
            MessBox("You must select a customer first.", 48, "Invalid Customer")

            Exit Sub
        End If
        ' The document buffer is reset and shown, so the form opens without values from an earlier
        ' use.
        Call bUnboundDocGen.CopyClass(nUnboundDocGen)

        DispFields(frmDocGen, PNULL, PNULL)
        ' Only "NORMAL" selects plain "EMAIL" mode, and every other value selects "EMAILQQ".
        If sMode = "NORMAL" Then
            frmDocGen.SetMode("EMAIL")
        Else
            frmDocGen.SetMode("EMAILQQ")
        End If

        DispForm(frmDocGen, -1)
    End Sub

#End Region

End Class
