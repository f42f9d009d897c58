' Keeps a contact record in the bxnotecontact buffer whose address comes from one of several
' sources, chosen by its address type: ship-to addresses, the customer's bill-to fields, customer
' contacts, or shared addresses with an email extension. Form1_Load registers buffers and cursors,
' checks module registration, and may preload a customer and contact from launch parameters. The
' field check handlers then carry customer, contact, address type and address ID into the buffer
' and into the address labels. The labels are not bound to any buffer, so each handler fills or
' clears them by hand. cmbAdd opens a separate screen to add an address of the current type.
Option Strict Off
Option Explicit On
Imports Solomon.Kernel
Friend Class Form1
    Inherits System.Windows.Forms.Form

    Event QuickPrint(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    ''' <summary>
    ''' Localized in Form1_Shown2 after it receives the Update1 levels; nothing else in this form
    ''' uses it.
    ''' </summary>
    Public DynamicsSLTemplateDialog As New My.DynamicsSLTemplateForm()

    ''' <summary>
    ''' True until the constructor has run InitializeComponent; see New.
    ''' </summary>
    Protected Overloads ReadOnly Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property

    Protected m_IsInitializing As Boolean = True

    Dim RegObj As clsSSReg ' To check registration of AR Collections Manager Palname.
    Dim bRegistered As Boolean ' To hold the registration of AR Collections Manager Palname.

    Private Sub Form1_Shown2(sender As Object, e As EventArgs) Handles Me.Shown

        ' The MDI message is sent only when VBTools.IS_AppServer reports a nonzero value; on other
        ' hosts only the dialog setup below runs.
        If VBTools.IS_AppServer() <> 0 Then
            Dim swimMsgCode As Integer = CInt(&H9214) 'String in the Message .RC file for IDS_SHOW_WIN_IN_MDI message
            VBTools.SendMessage_to_SWim(Me.Handle, swimMsgCode, 0, 0)
        End If

        Me.DynamicsSLTemplateDialog.Application_Levels = [Update1].Levels
        Me.DynamicsSLTemplateDialog.Localize()
    End Sub

    ''' <summary>
    ''' Runs when the address type changes. ST, OM and any other value clear the contact's name,
    ''' attention and phone plus all labels, and leave cAddrID open for a new pick. BT locks
    ''' cAddrID, blanks addrid and copies in the customer's bill-to data at once. If the BT customer
    ''' lookup fails, the jump skips all of that, so the buffer and labels keep their earlier
    ''' values; DispFields runs on both paths to repaint the bound fields.
    ''' </summary>
    Private Sub cAddressType_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cAddressType.ChkEvent
        Select Case Trim(ChkStrg)
            Case "ST"
                cAddrID.Enabled = True
                cAddrID.PV = """SOAddress_CustID_ShipToID"", ""bXNoteContact.CustID""; 0; 0; 0; 0,"
                xnotecontact.bxnotecontact.name = ""
                xnotecontact.bxnotecontact.attn = ""
                xnotecontact.bxnotecontact.phone = ""

                lblSalut.Text = ""
                lblAddr1.Text = ""
                lblAddr2.Text = ""
                lblCity.Text = ""
                lblState.Text = ""
                lblZip.Text = ""
                lblFax.Text = ""
                lblEmail.Text = ""

                cmbAdd.Visible = True
                cmbAdd.Text = "Add Ship To Address"

            Case "BT"
                cAddrID.Enabled = False
                ' Bill-to needs no address ID: the customer row itself is the address, keyed by
                ' the contact's custid.
                serr1 = SqlFetch1(CSR_Customer, "Customer_All" & VBTools.SParm(xnotecontact.bxnotecontact.custid), bCustomer)
                If serr1 = NOTFOUND Then GoTo cAddressType_Chk_dn
                xnotecontact.bxnotecontact.name = sdoCUSTOMER.bCustomer.BillName
                xnotecontact.bxnotecontact.attn = sdoCUSTOMER.bCustomer.BillAttn
                xnotecontact.bxnotecontact.phone = sdoCUSTOMER.bCustomer.BillPhone
                xnotecontact.bxnotecontact.addrid = ""

                lblSalut.Text = Trim(sdoCUSTOMER.bCustomer.Salut)
                lblAddr1.Text = Trim(sdoCUSTOMER.bCustomer.BillAddr1)
                lblAddr2.Text = Trim(sdoCUSTOMER.bCustomer.BillAddr2)
                lblCity.Text = Trim(sdoCUSTOMER.bCustomer.BillCity)
                lblState.Text = Trim(sdoCUSTOMER.bCustomer.BillState)
                lblZip.Text = Trim(sdoCUSTOMER.bCustomer.BillZip)
                lblFax.Text = Trim(sdoCUSTOMER.bCustomer.BillFax)
                ' The email is not on the customer row; it comes from bxcustext, which cCustID_Chk
                ' reloads whenever the customer ID is checked.
                lblEmail.Text = Trim(bxcustext.billtoemailaddr)

                cmbAdd.Visible = False

            Case "OM"
                cAddrID.Enabled = True
                cAddrID.PV = """CustContact_All"", ""bXNoteContact.CustID""; 0; 0; 0; 0,"
                xnotecontact.bxnotecontact.name = ""
                xnotecontact.bxnotecontact.attn = ""
                xnotecontact.bxnotecontact.phone = ""

                lblSalut.Text = ""
                lblAddr1.Text = ""
                lblAddr2.Text = ""
                lblCity.Text = ""
                lblState.Text = ""
                lblZip.Text = ""
                lblFax.Text = ""
                lblEmail.Text = ""

                cmbAdd.Visible = True
                cmbAdd.Text = "Add Order Management Address"

            ' Any type other than ST, BT or OM, blank included, is treated as a shared address
            ' from Address_All; cmbAdd_Click, though, launches a screen only for the exact value
            ' SI.
            Case Else
                cAddrID.Enabled = True
                cAddrID.PV = """Address_All"","
                xnotecontact.bxnotecontact.name = ""
                xnotecontact.bxnotecontact.attn = ""
                xnotecontact.bxnotecontact.phone = ""

                lblSalut.Text = ""
                lblAddr1.Text = ""
                lblAddr2.Text = ""
                lblCity.Text = ""
                lblState.Text = ""
                lblZip.Text = ""
                lblFax.Text = ""
                lblEmail.Text = ""

                cmbAdd.Visible = True
                cmbAdd.Text = "Add Shared Information Address"

        End Select
cAddressType_Chk_dn:
        DispFields(Me, PNULL, PNULL)

    End Sub

    ''' <summary>
    ''' Looks up the picked address ID in the source chosen by the contact's stored address type,
    ''' then copies name, attention and phone into the contact and fills the labels. ST and OM
    ''' lookups need both custid and the ID, so the same ID under another customer is not found. On
    ''' NOTFOUND nothing is copied and RetVal stays as passed in, so the earlier label text remains.
    ''' </summary>
    Private Sub cAddrID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cAddrID.ChkEvent
        Select Case Trim(xnotecontact.bxnotecontact.addresstype)
            Case "ST"
                serr1 = SqlFetch1(CSR_SOAddress, "SOAddress_CustID_ShipToID" & VBTools.SParm(xnotecontact.bxnotecontact.custid) & VBTools.SParm(ChkStrg), bSOAddress)
                If serr1 = NOTFOUND Then GoTo cAddrID_Chk_dn
                xnotecontact.bxnotecontact.name = sdoSOADDRESS.bSOAddress.Name
                xnotecontact.bxnotecontact.attn = sdoSOADDRESS.bSOAddress.Attn
                xnotecontact.bxnotecontact.phone = sdoSOADDRESS.bSOAddress.Phone

                lblSalut.Text = ""
                lblAddr1.Text = Trim(sdoSOADDRESS.bSOAddress.Addr1)
                lblAddr2.Text = Trim(sdoSOADDRESS.bSOAddress.Addr2)
                lblCity.Text = Trim(sdoSOADDRESS.bSOAddress.City)
                lblState.Text = Trim(sdoSOADDRESS.bSOAddress.State)
                lblZip.Text = Trim(sdoSOADDRESS.bSOAddress.Zip)
                lblFax.Text = Trim(sdoSOADDRESS.bSOAddress.Fax)
                lblEmail.Text = Trim(sdoSOADDRESS.bSOAddress.EMailAddr)

            Case "OM"
                serr1 = SqlFetch1(CSR_CustContact, "CustContact_All" & VBTools.SParm(xnotecontact.bxnotecontact.custid) & VBTools.SParm(ChkStrg), bCustContact)
                If serr1 = NOTFOUND Then GoTo cAddrID_Chk_dn
                xnotecontact.bxnotecontact.name = sdoCustContact.bCustContact.Name
                xnotecontact.bxnotecontact.attn = sdoCustContact.bCustContact.Name
                xnotecontact.bxnotecontact.phone = sdoCustContact.bCustContact.Phone

                lblSalut.Text = ""
                lblAddr1.Text = Trim(sdoCustContact.bCustContact.Addr1)
                lblAddr2.Text = Trim(sdoCustContact.bCustContact.Addr2)
                lblCity.Text = Trim(sdoCustContact.bCustContact.City)
                lblState.Text = Trim(sdoCustContact.bCustContact.State)
                lblZip.Text = Trim(sdoCustContact.bCustContact.Zip)
                lblFax.Text = Trim(sdoCustContact.bCustContact.Fax)
                lblEmail.Text = Trim(sdoCustContact.bCustContact.EmailAddr)

            Case Else
                serr1 = SqlFetch1(CSR_Address, "Address_All" & VBTools.SParm(ChkStrg), bAddress)
                ' The email extension is fetched alongside the address. Its own status serr2 is
                ' checked only when lblEmail is filled, so a shared address with no XSIADDREXT row
                ' shows a blank email.
                serr2 = SqlFetch1(CSR_XSIAddrEXT, "select * from XSIADDREXT where addrid = " & SParm(ChkStrg), bxsiaddrext)

                If serr1 = NOTFOUND Then GoTo cAddrID_Chk_dn
                xnotecontact.bxnotecontact.name = sdoADDRESS.bAddress.Name
                xnotecontact.bxnotecontact.attn = sdoADDRESS.bAddress.Attn
                xnotecontact.bxnotecontact.phone = sdoADDRESS.bAddress.Phone

                lblSalut.Text = Trim(sdoADDRESS.bAddress.Salut)
                lblAddr1.Text = Trim(sdoADDRESS.bAddress.Addr1)
                lblAddr2.Text = Trim(sdoADDRESS.bAddress.Addr2)
                lblCity.Text = Trim(sdoADDRESS.bAddress.City)
                lblState.Text = Trim(sdoADDRESS.bAddress.State)
                lblZip.Text = Trim(sdoADDRESS.bAddress.Zip)
                lblFax.Text = Trim(sdoADDRESS.bAddress.Fax)
                lblEmail.Text = If(serr2 = NOTFOUND, "", Trim(bxsiaddrext.emailaddr))

        End Select
cAddrID_Chk_dn:
        DispFields(Me, PNULL, PNULL)

    End Sub

    ''' <summary>
    ''' Loads the contact through PVChkFetch1. For an existing record it rebuilds cAddrID's state,
    ''' cmbAdd and the labels from the stored address type and addrid, as cAddressType_Chk and
    ''' cAddrID_Chk do. Unlike them, it keeps the name, attention and phone from the loaded record
    ''' instead of overwriting them.
    ''' </summary>
    Private Sub cContactID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cContactID.ChkEvent
        With cContactID
            serr1 = PVChkFetch1(cContactID, CSR_XNOTECONTACT, ChkStrg, bxnotecontact)

            ' The labels are not bound to the buffer, so they are cleared here. An unknown contact
            ' ID is accepted as a new record; an existing one rebuilds them below.
            lblSalut.Text = ""
            lblAddr1.Text = ""
            lblAddr2.Text = ""
            lblCity.Text = ""
            lblState.Text = ""
            lblZip.Text = ""
            lblFax.Text = ""
            lblEmail.Text = ""
            If serr1 = NOTFOUND Then
                RetVal = 0
            Else
                Select Case Trim(xnotecontact.bxnotecontact.addresstype)
                    Case "ST"
                        cAddrID.Enabled = True
                        cAddrID.PV = """SOAddress_CustID_ShipToID"", ""bXNoteContact.CustID""; 0; 0; 0; 0,"
                        ' If the stored ship-to address no longer exists, the labels stay blank
                        ' from the clearing above and the contact still loads.
                        serr1 = SqlFetch1(CSR_SOAddress, "SOAddress_CustID_ShipToID" & VBTools.SParm(xnotecontact.bxnotecontact.custid) & VBTools.SParm(xnotecontact.bxnotecontact.addrid), bSOAddress)

                        If serr1 <> NOTFOUND Then
                            lblSalut.Text = ""
                            lblAddr1.Text = Trim(sdoSOADDRESS.bSOAddress.Addr1)
                            lblAddr2.Text = Trim(sdoSOADDRESS.bSOAddress.Addr2)
                            lblCity.Text = Trim(sdoSOADDRESS.bSOAddress.City)
                            lblState.Text = Trim(sdoSOADDRESS.bSOAddress.State)
                            lblZip.Text = Trim(sdoSOADDRESS.bSOAddress.Zip)
                            lblFax.Text = Trim(sdoSOADDRESS.bSOAddress.Fax)
                            lblEmail.Text = Trim(sdoSOADDRESS.bSOAddress.EMailAddr)
                        End If

                        cmbAdd.Visible = True
                        cmbAdd.Text = "Add Ship To Address"

                    Case "BT"
                        cAddrID.Enabled = False
                        serr1 = SqlFetch1(CSR_Customer, "Customer_All" & VBTools.SParm(xnotecontact.bxnotecontact.custid), bCustomer)
                        If serr1 <> NOTFOUND Then
                            lblSalut.Text = Trim(sdoCUSTOMER.bCustomer.Salut)
                            lblAddr1.Text = Trim(sdoCUSTOMER.bCustomer.BillAddr1)
                            lblAddr2.Text = Trim(sdoCUSTOMER.bCustomer.BillAddr2)
                            lblCity.Text = Trim(sdoCUSTOMER.bCustomer.BillCity)
                            lblState.Text = Trim(sdoCUSTOMER.bCustomer.BillState)
                            lblZip.Text = Trim(sdoCUSTOMER.bCustomer.BillZip)
                            lblFax.Text = Trim(sdoCUSTOMER.bCustomer.BillFax)
                            lblEmail.Text = Trim(bxcustext.billtoemailaddr)
                        End If

                        cmbAdd.Visible = False

                    Case "OM"
                        cAddrID.Enabled = True
                        cAddrID.PV = """CustContact_All"", ""bXNoteContact.CustID""; 0; 0; 0; 0,"
                        serr1 = SqlFetch1(CSR_CustContact, "CustContact_All" & VBTools.SParm(xnotecontact.bxnotecontact.custid) & VBTools.SParm(xnotecontact.bxnotecontact.addrid), bCustContact)
                        If serr1 <> NOTFOUND Then
                            lblSalut.Text = ""
                            lblAddr1.Text = Trim(sdoCustContact.bCustContact.Addr1)
                            lblAddr2.Text = Trim(sdoCustContact.bCustContact.Addr2)
                            lblCity.Text = Trim(sdoCustContact.bCustContact.City)
                            lblState.Text = Trim(sdoCustContact.bCustContact.State)
                            lblZip.Text = Trim(sdoCustContact.bCustContact.Zip)
                            lblFax.Text = Trim(sdoCustContact.bCustContact.Fax)
                            lblEmail.Text = Trim(sdoCustContact.bCustContact.EmailAddr)
                        End If

                        cmbAdd.Visible = True
                        cmbAdd.Text = "Add Order Management Address"

                    Case Else
                        cAddrID.Enabled = True
                        cAddrID.PV = """Address_All"","
                        serr1 = SqlFetch1(CSR_Address, "Address_All" & VBTools.SParm(xnotecontact.bxnotecontact.addrid), bAddress)
                        ' Keyed by the AddrId read into bAddress. Its result is used only when
                        ' that first fetch succeeded, because lblEmail is set inside the check
                        ' below.
                        serr2 = SqlFetch1(CSR_XSIAddrEXT, "select * from XSIADDREXT where addrid = " & SParm(sdoADDRESS.bAddress.AddrId), bxsiaddrext)
                        If serr1 <> NOTFOUND Then
                            lblSalut.Text = Trim(sdoADDRESS.bAddress.Salut)
                            lblAddr1.Text = Trim(sdoADDRESS.bAddress.Addr1)
                            lblAddr2.Text = Trim(sdoADDRESS.bAddress.Addr2)
                            lblCity.Text = Trim(sdoADDRESS.bAddress.City)
                            lblState.Text = Trim(sdoADDRESS.bAddress.State)
                            lblZip.Text = Trim(sdoADDRESS.bAddress.Zip)
                            lblFax.Text = Trim(sdoADDRESS.bAddress.Fax)
                            lblEmail.Text = If(serr2 = NOTFOUND, "", Trim(bxsiaddrext.emailaddr))
                        End If

                        cmbAdd.Visible = True
                        cmbAdd.Text = "Add Shared Information Address"

                End Select
            End If
            DispFields(Me, PNULL, PNULL)
        End With

    End Sub

    ''' <summary>
    ''' Clears the labels, since a new customer makes any shown address stale, then reloads
    ''' bxcustext so the bill-to email used by the BT paths belongs to this customer. RetVal is
    ''' never set, so this handler does not reject an ID by itself.
    ''' </summary>
    Private Sub cCustID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cCustID.ChkEvent
        lblSalut.Text = ""
        lblAddr1.Text = ""
        lblAddr2.Text = ""
        lblCity.Text = ""
        lblState.Text = ""
        lblZip.Text = ""
        lblFax.Text = ""
        lblEmail.Text = ""

        ' Reset before the query, so a customer with no XCustExt row leaves bxcustext holding the
        ' reset values instead of the previous customer's extension.
        bxcustext.CopyClass(nxcustext)
        sql(CSR_XCUSTEXT, "XCustExt_CustID" & VBTools.SParm(ChkStrg))
        serr1 = SFetch1(CSR_XCUSTEXT, bxcustext)

    End Sub

    ''' <summary>
    ''' Opens another application screen to add an address of the contact's type. The customer ID
    ''' (blank for SI) is passed both as the [VBRDT] parameter named by srvdCls and as the call
    ''' argument. The type is compared as stored, without Trim, unlike the other handlers. BT shows
    ''' a warning instead. For any other type srvdScrn is still Nothing, which VB compares equal to
    ''' "", so nothing happens.
    ''' </summary>
    Private Sub cmbAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAdd.Click
        Dim tmpID As String
        Dim srvdCls As String
        Dim srvdScrn As String
        Select Case xnotecontact.bxnotecontact.addresstype
            Case "SI"
                tmpID = ""
                srvdCls = "AddId"
                srvdScrn = "2125000"
            Case "ST"
                tmpID = xnotecontact.bxnotecontact.custid
                srvdCls = "CustId"
                srvdScrn = "0826200"
            Case "OM"
                tmpID = xnotecontact.bxnotecontact.custid
                srvdCls = "CustId"
                srvdScrn = "4037000"

        End Select
        If xnotecontact.bxnotecontact.addresstype = "BT" Then
            MessBox("This feature was not implemeneted for Address Type of Bill To", 1, "Warning")
        ElseIf srvdScrn <> "" Then
            ApplSetParmValue("[VBRDT]", srvdCls, tmpID)
            CallApplicWait(srvdScrn, tmpID)
        End If

        Exit Sub
    End Sub

    'UPGRADE_WARNING: Event Form1.Load may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim tmpCustId As String
        Dim tmpContactId As String

        ' Setup runs in this order: registration checker, ApplInit, buffer and cursor
        ' registration, ScreenInit, and only then the registration check and the launch
        ' parameters.
        RegObj = New clsSSReg() ' To check registration of AR Collections Manager Palname.

        ApplInit()

        ' bxnotecontact is registered at level 0 and the lookup buffers at level 15; each cursor
        ' below uses the same level as its table's buffer.
        SetAddr(0, "bxnotecontact", bxnotecontact, nxnotecontact)
        SetAddr(15, "baddress", bAddress, nAddress)
        SetAddr(15, "bcustomer", bCustomer, nCustomer)
        SetAddr(15, "bsoaddress", bSOAddress, nSOAddress)

        SqlCursorEx(CSR_XNOTECONTACT, 0, "CSR_XNOTECONTACT", "XNoteContact", "XNoteContact")
        SqlCursorEx(CSR_Address, 15, "CSR_Address", "Address", "Address")
        SqlCursorEx(CSR_Customer, 15, "CSR_Customer", "Customer", "Customer")
        SqlCursorEx(CSR_SOAddress, 15, "CSR_SOAddress", "SOAddress", "SOAddress")
        SqlCursorEx(CSR_XSIAddrEXT, 15, "CSR_XSIAddrEXT", "XSIAddrEXT", "XSIAddrEXT")
        SqlCursorEx(CSR_CustContact, 15, "CSR_CustContact", "CustContact", "CustContact")
        SqlCursorEx(CSR_XCUSTEXT, 15, "CSR_XCUSTEXT", "XCustExt", "XCustExt")

        ScreenInit()

        'Checking registration of AR Collections Manager Palname.
        bRegistered = RegObj.IsModuleRegistered(RegObj.GetARPalName)

        If bRegistered = False Then
            Call RegObj.DisplayNagMsg("AR Collections Manager")
        End If

        ' ApplGetParms returns the next launch parameter on each call, so the first call yields
        ' the customer ID and the second the contact ID.
        tmpCustId = VBTools.ApplGetParms
        tmpContactId = VBTools.ApplGetParms
        tmpCustId = Trim(tmpCustId)
        tmpContactId = Trim(tmpContactId)

        ' Example: launched with a customer only, custid is set and displayed but no checks run,
        ' so the labels stay blank. With both IDs, CallChks runs the checks for cCustID and
        ' cContactID, which load bxcustext and then the contact and its address.
        If tmpCustId <> "" Then
            xnotecontact.bxnotecontact.custid = tmpCustId
            If tmpContactId <> "" Then
                xnotecontact.bxnotecontact.contactid = tmpContactId
                serr1 = CallChks(Me, cCustID, cContactID, -1, 0)
            End If
            VBTools.DispFields(Me, VBTools.PNULL, VBTools.PNULL)
        End If

        ' Sets cmbAdd's caption and visibility from the address type left in the buffer after any
        ' preload, using the same captions as the check handlers.
        Select Case Trim(xnotecontact.bxnotecontact.addresstype)
            Case "ST"
                cmbAdd.Visible = True
                cmbAdd.Text = "Add Ship To Address"
            Case "BT"
                cmbAdd.Visible = False
            Case "OM"
                cmbAdd.Visible = True
                cmbAdd.Text = "Add Order Management Address"
            Case Else
                cmbAdd.Visible = True
                cmbAdd.Text = "Add Shared Information Address"
        End Select

    End Sub

    'UPGRADE_WARNING: Event Form1.Closed may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        VBTools.ScreenExit("", "")
    End Sub

    ''' <summary>
    ''' Level 0 is the contact level (bxnotecontact was registered at 0). Because the labels are
    ''' unbound, a new level-0 record would otherwise keep the previous contact's address text.
    ''' </summary>
    Private Sub Update1_NewLevel(ByVal Level As Short, ByRef RetVal As Short) Handles [Update1].NewLevelEvent
        If Level = 0 Then
            lblSalut.Text = ""
            lblAddr1.Text = ""
            lblAddr2.Text = ""
            lblCity.Text = ""
            lblState.Text = ""
            lblZip.Text = ""
            lblFax.Text = ""
            lblEmail.Text = ""
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Cleared only after InitializeComponent, so IsInitializing reads True during designer
        ' setup.
        m_IsInitializing = False

    End Sub

End Class
