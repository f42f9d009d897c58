' Maintains per-user customer lists and acts on every customer in the selected list: adding or
' removing customers, printing letters from a Word template, sending emails through Outlook, and
' creating follow-up notes. Form1_Load must run first, because it binds the named record buffers,
' opens the SQL cursors and sets up the detail grid. Every later handler reads and writes those
' shared buffers in the Globals_Renamed and sdo modules. The list loops share one pattern: fetch
' the list detail rows for the current user and list ID, load the customer record, then load the
' two balance buffers. Only after that do they fill a document or email and call AddNote, which
' receives no customer ID. A fetch status of 9 ends each loop and marks every "not found" case.
Option Strict Off
Option Explicit On

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Created together with the form. The Shown handler hands it Update1.Levels and then calls
    ''' Localize, so it only becomes usable once the form has been shown.
    ''' </summary>
    Public DynamicsSLTemplateDialog As New My.DynamicsSLTemplateForm()

    ''' <summary>
    ''' Runs after Load has finished. When running on an application server, it first sends a
    ''' message carrying this window's handle, and only then configures the template dialog.
    ''' </summary>
    Private Sub Form1_Shown2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If VBTools.IS_AppServer Then
            Dim HelpApp As Integer = 37396
            VBTools.SendMessage_to_SWim(Handle.ToInt32, HelpApp, 0, 0)
        End If
        DynamicsSLTemplateDialog.Application_Levels = Update1.Levels
        DynamicsSLTemplateDialog.Localize()
    End Sub

    '=================================================================
    'Modification History

    '02/14/09 - 2012A changes
    'Added external event so main application can replicate this form,
    ' set parms, show to users etc. and wait for event to return
    ' any results
    '=================================================================

    Public Event QuickPrint(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    ''' <summary>
    ''' m_IsInitializing is true only while InitializeComponent runs, so event handlers raised by
    ''' the designer's initial property settings can detect that and skip their work through
    ''' IsInitializing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()

        MyBase.New()

        m_IsInitializing = True
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_IsInitializing = False

    End Sub

    ''' <summary>
    ''' Backing field for IsInitializing; the constructor sets and clears it.
    ''' </summary>
    Protected m_IsInitializing As Boolean
    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property
    ''' <summary>
    ''' Created in Form1_Load and used there only to check module registration.
    ''' </summary>
    Private RegObj As clsSSReg
    ''' <summary>
    ''' Result of the registration check in Load. When it is false, a message is shown, but the form
    ''' still loads normally.
    ''' </summary>
    Private bRegistered As Boolean

    ''' <summary>
    ''' Applies the chosen list action to the list named in bMyList.ListID. A adds one customer, B
    ''' adds customers matching balance criteria, and C clears the list. Any other action removes
    ''' the grid rows ticked for removal. Each completed action reloads the grid and reports "List
    ''' Updated". An action that stops early skips both the reload and that report.
    ''' </summary>
    Private Sub cmdBeginProcessing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBeginProcessing.Click
        Dim SQLStr As String
        Dim WhereClause As String
        Dim TmpAction As String
        Dim serr As Short
        Dim MemIndex As Short
        ' A blank or all-space list ID stops the handler before any database call.
        If Trim(Globals_Renamed.bMyList.ListID) <> "" Then
            VBTools.MessBox("Process selection?", 260, "Dunning Letter List")
            serr = VBTools.MessResponse()
            ' Only a Yes answer proceeds; any other answer leaves the list unchanged and shows no
            ' message.
            If serr = System.Windows.Forms.DialogResult.Yes Then

                ' Action is set to "A" in Form1_Load, and cAction_0 enables the controls that
                ' match it. A, B and C have their own cases, and every other value, including "R",
                ' falls through to the removal case.
                TmpAction = Trim(Globals_Renamed.bUnbound.Action)
                Select Case TmpAction
                    Case "A"  'Add a single customer to the list

                        ' Runs the xAddCustToList procedure with customer, user and list as
                        ' parameters. The list is changed only through this procedure and its
                        ' remove counterpart.
                        VBTools.sql(VBTools.c1, "xAddCustToList" & VBTools.SParm(Globals_Renamed.bUnbound.CustId) & VBTools.SParm(VBTools.bpes.UserId) & VBTools.SParm(Globals_Renamed.bMyList.ListID))

                    Case "B"
                        'Add Customer based on Balance Criteria

                        '=================Build About The Balance Grid SQL ==================================
                        WhereClause = ""
                        ' Each ticked balance bucket appends one aggregate test to the HAVING
                        ' text. Each test after the first is joined by CurrentCond. Example:
                        ' TotalChk=1 with ">" and 500, plus ThirtyChk=1 with ">" and 100 and
                        ' CurrentCond "AND", gives "Sum(CurrBal) > 500 AND Sum(AgeBal01) > 100".
                        ' The buckets map to CurrBal, then AgeBal00 through AgeBal04.
                        If Globals_Renamed.bUnbound.TotalChk = 1 Then
                            WhereClause = "Sum(CurrBal) " & Globals_Renamed.bUnbound.TotalOpp & " " & Globals_Renamed.bUnbound.Total
                        End If

                        ' When this is the first ticked bucket, no joining word is added and the
                        ' text starts with a space, such as " Sum(AgeBal00) > 0". That is still
                        ' valid after HAVING.
                        If Globals_Renamed.bUnbound.CurrentChk = 1 Then
                            If Trim(WhereClause) <> "" Then
                                WhereClause = WhereClause & " " & Globals_Renamed.bUnbound.CurrentCond
                            End If
                            WhereClause = WhereClause & " Sum(AgeBal00) " & Globals_Renamed.bUnbound.CurrentOpp & " " & Globals_Renamed.bUnbound.Current
                        End If

                        If Globals_Renamed.bUnbound.ThirtyChk = 1 Then
                            If Trim(WhereClause) <> "" Then
                                WhereClause = WhereClause & " " & Globals_Renamed.bUnbound.CurrentCond
                            End If
                            WhereClause = WhereClause & " Sum(AgeBal01) " & Globals_Renamed.bUnbound.ThirtyOpp & " " & Globals_Renamed.bUnbound.Thirty
                        End If

                        If Globals_Renamed.bUnbound.SixtyChk = 1 Then
                            If Trim(WhereClause) <> "" Then
                                WhereClause = WhereClause & " " & Globals_Renamed.bUnbound.CurrentCond
                            End If
                            WhereClause = WhereClause & " Sum(AgeBal02) " & Globals_Renamed.bUnbound.SixtyOpp & " " & Globals_Renamed.bUnbound.Sixty
                        End If

                        If Globals_Renamed.bUnbound.NinetyChk = 1 Then
                            If Trim(WhereClause) <> "" Then
                                WhereClause = WhereClause & " " & Globals_Renamed.bUnbound.CurrentCond
                            End If
                            WhereClause = WhereClause & " Sum(AgeBal03) " & Globals_Renamed.bUnbound.NinetyOpp & " " & Globals_Renamed.bUnbound.Ninety
                        End If

                        If Globals_Renamed.bUnbound.OverChk = 1 Then
                            If Trim(WhereClause) <> "" Then
                                WhereClause = WhereClause & " " & Globals_Renamed.bUnbound.CurrentCond
                            End If
                            WhereClause = WhereClause & " Sum(AgeBal04) " & Globals_Renamed.bUnbound.OverOpp & " " & Globals_Renamed.bUnbound.Over
                        End If

                        Dim TmpStatus As String
                        TmpStatus = Trim(Globals_Renamed.bUnbound.Status)

                        ' Status filters the customer rows before they are grouped. "%" adds no
                        ' WHERE clause, "E" excludes status 'I', and any other value must match
                        ' the customer status exactly.
                        Select Case TmpStatus
                            Case "%"
                                SQLStr = ""
                            Case "E"
                                SQLStr = "where C.Status <> 'I'"
                            Case Else
                                SQLStr = "where C.Status = '" & Globals_Renamed.bUnbound.Status & "'"
                        End Select

                        '=================================================================================

                        If WhereClause <> "" Then
                            ' Joins balances to customers, groups by customer ID, and then applies
                            ' the bucket tests to the group sums. A customer is added when the
                            ' sums over all of its balance rows pass the tests.
                            SQLStr = "SELECT A.CustID FROM AR_Balances A inner join customer C on C.custid = A.custid " & SQLStr & " GROUP BY A.CustID"
                            If SQLStr <> "" Then
                                SQLStr = SQLStr & " HAVING " & WhereClause
                            End If

                            'Add Customer to MyList here
                            VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_BALANCES, SQLStr, Globals_Renamed.bBalances)
                            ' Each returned customer ID is passed separately to xAddCustToList.
                            ' The balances cursor is advanced only after each add.
                            While VBTools.serr1 <> 9
                                VBTools.sql(VBTools.c1, "xAddCustToList" & VBTools.SParm(Globals_Renamed.bBalances.CustId) & VBTools.SParm(VBTools.bpes.UserId) & VBTools.SParm(Globals_Renamed.bMyList.ListID))
                                VBTools.serr1 = VBTools.SFetch1(Globals_Renamed.CSR_BALANCES, Globals_Renamed.bBalances)
                            End While

                        Else
                            ' With no bucket ticked, nothing is queried. The handler exits here,
                            ' so the grid is not reloaded and "List Updated" is not shown.
                            VBTools.MessBox("No Criteria Selected", 0, "Dunning Letter List")
                            Exit Sub
                        End If

                    ' Calls the remove procedure once with "%" in the customer position instead of
                    ' looping over rows.
                    Case "C"
                        'Clear all customers from like list.

                        VBTools.sql(VBTools.c1, "xRemoveCustFromList" & VBTools.SParm("%") & VBTools.SParm(VBTools.bpes.UserId) & VBTools.SParm(Globals_Renamed.bMyList.ListID))

                    ' Walks the grid's in-memory rows rather than querying the database, so only
                    ' rows currently loaded in SAFGrid1 can be removed.
                    Case Else
                        'Remove selected Customers from the list
                        'Loop through grid and remove those ticket as removed.

                        VBTools.serr1 = VBTools.MFirst(Globals_Renamed.MemHandle_Spread1, MemIndex)
                        While VBTools.serr1 <> 9
                            If Globals_Renamed.bMyRemove.Remove = 1 Then
                                ' Only rows whose Remove flag equals 1 are deleted; the customer
                                ' comes from the detail buffer bound to the current row.
                                VBTools.sql(VBTools.c1, "xRemoveCustFromList" & VBTools.SParm(sdoXUSERLISTDET.bxuserlistdet.CustID) & VBTools.SParm(VBTools.bpes.UserId) & VBTools.SParm(Globals_Renamed.bMyList.ListID))
                            End If
                            VBTools.serr1 = VBTools.MNext(Globals_Renamed.MemHandle_Spread1, MemIndex)
                        End While
                        ' Redisplays the grid memory after the removals.
                        VBTools.MDisplay(Globals_Renamed.MemHandle_Spread1)
                End Select
                'load details
                VBTools.DetailLoad(Me.SAFGrid1)


                ' Shown for every action that completed, including a balance query that matched no
                ' customers.
                VBTools.MessBox("List Updated.", 0, "Dunning Letter List")

            End If
        Else
            ' Reached when no list ID has been chosen; nothing else happens.
            VBTools.MessBox("Please enter a List ID.", 48, "Invalid List")
        End If
    End Sub

    ''' <summary>
    ''' All letter printing goes through PrintLetter, which reads bTempl and bMyList.
    ''' </summary>
    Private Sub cmdPrintLetters_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintLetters.Click

        PrintLetter()

    End Sub

    ''' <summary>
    ''' Mails each customer in the list from the email template, without statement attachments.
    ''' Errors after the Outlook lookup go to olErr, which shows the message and resumes at the next
    ''' statement.
    ''' </summary>
    Private Sub SendEmailsRetired()
        Dim olApp, oMail, oRecip, olRoot, olOut As Object
        Dim EmailBody, NewLine, DataFld As String
        Dim EmailAddr, sPath, sFile As String
        Dim EmailSentCnt As Integer
        Dim NoEmailCnt As Integer
        Dim SQLStr As String

        ' The wait cursor is reset only at the end of the normal path. The early Exit Sub branches
        ' leave it unchanged.
        Me.Cursor = Cursors.WaitCursor
        EmailSentCnt = 0
        NoEmailCnt = 0

        ' Errors are suppressed so that GetObject leaves olApp as Nothing when Outlook is not
        ' running, instead of raising an error.
        On Error Resume Next
        olApp = GetObject(, "Outlook.Application")

        On Error GoTo olErr
        If olApp Is Nothing Then
            olApp = CreateObject("Outlook.Application")
            If olApp Is Nothing Then
                VBTools.MessBox("Problems occurred creating Outlook Application, please check Outlook installation.", 48, "Automation Error")
                Exit Sub
            End If
            'wait for start up
            olRoot = olApp.GetNamespace("MAPI")
            olOut = olRoot.GetDefaultFolder(6) 'link to Outlook Outbox
            ' WORKAROUND: adding pause to allow Outlook to fully load.
            System.Threading.Thread.Sleep(3000)
        End If

        ' Reads the email template chosen in bEmailTempl. An unknown template ID skips the whole
        ' send with no message.
        VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_XTEMPL, "select * from xtempl where templid = " & VBTools.SParm(Globals_Renamed.bEmailTempl.TEMPLID), ModuleXTEMPLDH.bXTEMPL)
        If VBTools.serr1 <> 9 Then
            sPath = Trim(ModuleXTEMPLDH.bXTEMPL.TEMPLPATH)
            If Trim(sPath) = "" Then
                VBTools.MessBox("The TemplatePath has not been defined for this template " & VBTools.SParm(Globals_Renamed.bEmailTempl.TEMPLID) & "- no emails sent.", 48, "System Message")
                Exit Sub
            Else
                ' Dir returns an empty string when no normal file exists at the path, which stops
                ' the run before any mail is created.
                sFile = Dir(Trim(sPath), Microsoft.VisualBasic.FileAttribute.Normal)
                If sFile = "" Then
                    VBTools.MessBox("The file " & VBTools.SParm(sPath) & " was not found.", 48, "System Message")
                    Exit Sub
                End If
            End If
            ' The failure list is cleared before the loop, so it only ever holds customers from
            ' this run.
            frmEmailFailures.lstEmailFailures.Items.Clear()

            SQLStr = "xuserlist_details " & VBTools.SParm(VBTools.bpes.UserId) & VBTools.SParm(Globals_Renamed.bMyList.ListID)
            VBTools.serr6 = VBTools.SqlFetch1(Globals_Renamed.CSR_XUSERLISTDET, SQLStr, sdoXUSERLISTDET.bxuserlistdet)
            ' One pass per list detail row. A customer ID with no customer record is skipped
            ' silently and does not count as a failure.
            While VBTools.serr6 <> 9
                'Need the customer name on the letter
                SQLStr = "select * from customer where custid = " & VBTools.SParm(sdoXUSERLISTDET.bxuserlistdet.CustID)
                VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_CUSTOMER2, SQLStr, sdoCUSTOMER.bCustomer)
                If VBTools.serr1 <> 9 Then


                    'get the total AR_Balance for terms printing on letter
                    SQLStr = "XARBalSum_Custid" & VBTools.SParm(sdoCUSTOMER.bCustomer.CustId)
                    VBTools.sql(Globals_Renamed.CSR_MYAR_BALANCES, SQLStr)
                    ' When the summary procedure returns no row, currbal is zeroed so the letter
                    ' shows 0 rather than the previous customer's total.
                    VBTools.serr3 = VBTools.SGroupFetch1(Globals_Renamed.CSR_MYAR_BALANCES, Globals_Renamed.bMyar_balances)
                    If VBTools.serr3 = 9 Then
                        Globals_Renamed.bMyar_balances.currbal = 0
                    End If

                    'get Nett balance for a company ( not including intercompany). this is used for credit
                    ' credit info is printed only on first page
                    SQLStr = "	SELECT Sum(agebal00), Sum(agebal01), Sum(agebal02), Sum(agebal03), " & _
                            "	Sum(agebal04), Sum(currbal), Sum(AvgDayToPay), Count(*) " & _
                            "	FROM AR_Balances " & _
                            "	WHERE CustID LIKE " & VBTools.SParm(sdoCUSTOMER.bCustomer.CustId) & " AND CPNYID = " & VBTools.SParm(VBTools.bpes.CpnyID)

                    VBTools.sql(Globals_Renamed.CSR_MYAR_BALANCES, SQLStr)
                    ' Company-level sums go into a separate buffer, bMyCpnyar_balances, so they do
                    ' not overwrite the totals just loaded into bMyar_balances.
                    VBTools.serr3 = VBTools.SGroupFetch1(Globals_Renamed.CSR_MYAR_BALANCES, Globals_Renamed.bMyCpnyar_balances)
                    If VBTools.serr3 = 9 Then
                        Globals_Renamed.bMyCpnyar_balances.currbal = 0
                    End If
                    'Create eMail message
                    EmailAddr = GetEmailAddress(sdoCUSTOMER.bCustomer.CustId)
                    ' A customer with no address is not mailed. Its ID goes to the failure list
                    ' instead.
                    If Trim(EmailAddr) <> "" Then
                        oMail = olApp.CreateItem(0) 'mail item
                        With oMail
                            oRecip = .Recipients.Add(EmailAddr)
                            oRecip.Type = 1 'olTo
                            .Subject = "Payment Collection Inquiry"
                            EmailBody = GetEmailBody(ModuleXTEMPLDH.bXTEMPL.TEMPLPATH)

                            'First lets add all of the bookmark fields to the document.
                            VBTools.serr2 = VBTools.SqlFetch1(Globals_Renamed.CSR_XTEMPLD, "select * from xtempld where templid = " & VBTools.SParm(Globals_Renamed.bEmailTempl.TEMPLID) & " order by bookmark", ModuleXTEMPLDDH.bXTEMPLD)
                            If VBTools.serr2 = 9 Then
                                VBTools.MessBox("No bookmarks have been found (XTEMPLD) for this document. Continue EMail?", 52, "Template Error")
                                If VBTools.MessResponse() = 7 Then
                                    Exit Sub
                                End If
                            End If
                            While VBTools.serr2 <> 9
                                DataFld = GetDataFieldText(Trim(ModuleXTEMPLDDH.bXTEMPLD.DATAFIELD))
                                NewLine = "~" & Trim(ModuleXTEMPLDDH.bXTEMPLD.BOOKMARK) & "~"
                                ' Each ~BOOKMARK~ token in the body is replaced by that field's
                                ' text; the comparison is case-sensitive.
                                EmailBody = Replace(EmailBody, NewLine, DataFld, 1, -1, CompareMethod.Binary)
                                VBTools.serr2 = VBTools.SFetch1(Globals_Renamed.CSR_XTEMPLD, ModuleXTEMPLDDH.bXTEMPLD)
                            End While

                            .body = EmailBody

                            .Importance = 2 'olImportanceHigh
                            .Send()
                        End With

                        EmailSentCnt += 1

                        oMail = Nothing

                        ' Builds the text of the customer note that records the email.
                        NewLine = "eMail created on '" & Today & "' to '" & EmailAddr & "' by " & VBTools.bpes.UserId

                        Call AddNote(NewLine, "", "", "", "N", "eMail created.", VBTools.NULLDATE, "C", "0", "0")
                    Else
                        NoEmailCnt += 1
                        frmEmailFailures.lstEmailFailures.Items.Add(sdoCUSTOMER.bCustomer.CustId)
                    End If
                End If

                VBTools.serr6 = VBTools.SFetch1(Globals_Renamed.CSR_XUSERLISTDET, sdoXUSERLISTDET.bxuserlistdet)
            End While
            oMail = Nothing
            oRecip = Nothing
            olApp = Nothing


            ' The failure form is shown only when some customer lacked an address; otherwise a
            ' plain count is shown.
            If frmEmailFailures.lstEmailFailures.Items.Count <> 0 Then
                frmEmailFailures.lEmailFailure.Text = EmailSentCnt & " eMails were sent. The following Customer ID's did not have an email address and emails could not be sent."
                VBTools.DispForm(frmEmailFailures, -1)
            Else
                'report successful eMail send
                MsgBox(EmailSentCnt & " eMails sent. ", MsgBoxStyle.Information, "eMail Results")
            End If

        End If

        Me.Cursor = Cursors.Default
        Exit Sub
olErr:
        ' Shows the error and then resumes at the statement after the one that failed.
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error")
        Resume Next
    End Sub

    ''' <summary>
    ''' Resolves a customer's email address from up to two lookups, and the second overrides the
    ''' first. First comes the bill-to address in xcustext. Then, if an xnotecontact row with
    ''' contact ID EMAIL exists, its address type picks the source: ST a sales-order ship-to
    ''' address, BT the bill-to address again, OM a customer contact, and anything else an
    ''' XSIADDREXT row. Example: bill-to "a@x" plus an ST contact whose ship-to email is "b@y"
    ''' returns "b@y". If that ship-to row is missing, the result stays "a@x".
    ''' </summary>
    Private Function GetEmailAddress(ByVal CustID As String) As String
        Dim SQLStr As String
        Dim serr As Short

        ' first get bill to address
        GetEmailAddress = String.Empty

        ' When no xcustext row exists, the result stays empty and the later lookups become the
        ' only source.
        SQLStr = "select * from xcustext where custid = " & VBTools.SParm(CustID)
        serr = VBTools.SqlFetch1(VBTools.c1, SQLStr, bxcustext)
        Select Case serr
            Case 9
                GetEmailAddress = ""
            Case Else
                GetEmailAddress = bxcustext.billtoemailaddr.Trim()
        End Select

        'second get any notes contact attached to customer addresses
        SQLStr = "select * from xnotecontact where custid = " & VBTools.SParm(CustID) & " and contactid = 'EMAIL'"
        ' No EMAIL contact row means the bill-to result from above is returned as it stands.
        serr = VBTools.SqlFetch1(VBTools.c1, SQLStr, bxnotecontact)
        Select Case serr
            Case 9
            Case Else

                Select Case Trim(bxnotecontact.addresstype)
                    Case "ST"
                        ' get email address from local ship to
                        SQLStr = "SOAddress_CustID_ShipToID" & VBTools.SParm(CustID) & VBTools.SParm(bxnotecontact.addrid)
                        serr = VBTools.SqlFetch1(VBTools.c1, SQLStr, sdosoaddress.bSOAddress)
                        Select Case serr
                            Case 9
                            Case Else
                                ' The ship-to value replaces the bill-to address even when it is
                                ' blank, and it is not trimmed here. Callers test the result with
                                ' Trim.
                                GetEmailAddress = sdosoaddress.bSOAddress.EMailAddr
                        End Select
                    Case "BT"
                        ' use bill to information from previous case
                        GetEmailAddress = Trim(bxcustext.billtoemailaddr)
                    Case "OM"
                        ' get email address from alternate address
                        SQLStr = "CustContact_All" & VBTools.SParm(CustID) & VBTools.SParm(bxnotecontact.addrid)

                        serr = VBTools.SqlFetch1(VBTools.c1, SQLStr, sdoCustContact.bCustContact)
                        Select Case serr
                            Case 9
                            Case Else
                                GetEmailAddress = Trim(sdoCustContact.bCustContact.EmailAddr)
                        End Select
                    Case Else

                        ' get email address from external address
                        SQLStr = "select * from XSIADDREXT where addrid = " & VBTools.SParm(bxnotecontact.addrid)
                        serr = VBTools.SqlFetch1(VBTools.c1, SQLStr, bxsiaddrext)
                        Select Case serr
                            Case 9
                            Case Else
                                ' Also not trimmed; any address type other than ST, BT or OM
                                ' reaches this branch.
                                GetEmailAddress = bxsiaddrext.emailaddr
                        End Select
                End Select
        End Select


    End Function

    ''' <summary>
    ''' Each line is appended after vbNewLine, so the body always starts with an empty line. For
    ''' example, lines "Dear ~NAME~" and "Please pay" give vbNewLine &amp; "Dear ~NAME~" &amp;
    ''' vbNewLine &amp; "Please pay". On a read error, the error is raised to the caller.
    ''' </summary>
    Private Function GetEmailBody(ByRef sPath As String) As String
        Dim sLine As String

        On Error GoTo ReadError
        ' Opens the template under the fixed file number 1, so no other file may be open under
        ' that number while this function runs.
        FileOpen(1, sPath, OpenMode.Input)
        GetEmailBody = vbNullString
        ' Reads line by line until the end of the file. An empty file returns an empty string,
        ' which leaves nothing to replace later.
        Do Until EOF(1)
            sLine = LineInput(1)
            GetEmailBody = GetEmailBody & vbNewLine & sLine
        Loop

        ' FileClose with no arguments closes every file opened through FileOpen, not only file
        ' number 1.
        FileClose()
        Exit Function
ReadError:
        FileClose()
        GetEmailBody = GetEmailBody & " Error Processing Template " & Err.Description
        ' Re-raises the original error number and description. The caller's own handler decides
        ' what happens next, and the partial body is not returned.
        Err.Raise(Err.Number, , Err.Description)
    End Function

    ''' <summary>
    ''' Prints one Word letter for each customer in the current list. The steps are: validate the
    ''' template chosen in bTempl, load each customer's record and balances, open a new document
    ''' from the template, insert each xtempld data field after its bookmark, then print and close.
    ''' One Word instance is reused for every customer and is quit at the end only if this routine
    ''' started it. Each printed letter is recorded with a customer note.
    ''' </summary>
    Private Sub PrintLetter()
        Dim docApp As Object = Nothing
        Dim msWord As Boolean
        Dim SQLStr As String
        Dim serr As Short
        Dim DefDocPath As String
        Dim DefTmpl As String
        Dim bmkExists As Boolean
        Dim DataFld As String
        Dim TmplPath As String
        Dim rBookmark As Microsoft.Office.Interop.Word.Range

        'check against new default value
        If Trim(Globals_Renamed.bTempl.TEMPLID) <> "" And Trim(Globals_Renamed.bTempl.TEMPLID) <> Trim(Globals_Renamed.nTempl.TEMPLID) Then
            ' An ID with no xtempl row reports "Template cannot be found" and prints nothing.
            VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_XTEMPL, "select * from xtempl where templid = " & VBTools.SParm(Globals_Renamed.bTempl.TEMPLID), ModuleXTEMPLDH.bXTEMPL)
            If VBTools.serr1 <> 9 Then
                TmplPath = Trim(ModuleXTEMPLDH.bXTEMPL.TEMPLPATH)
                ' A missing template file stops the run before Word is touched.
                DefTmpl = Dir(Trim(TmplPath), Microsoft.VisualBasic.FileAttribute.Normal)
                If DefTmpl = "" Then
                    VBTools.MessBox("The file " & VBTools.SParm(TmplPath) & " was not found.", 48, "System Message")
                    Exit Sub
                End If
                'loop thru customers inserting field values into the template
                'declare the filter wuth the user
                SQLStr = "xuserlist_details " & VBTools.SParm(VBTools.bpes.UserId) & VBTools.SParm(Globals_Renamed.bMyList.ListID)
                VBTools.serr6 = VBTools.SqlFetch1(Globals_Renamed.CSR_XUSERLISTDET, SQLStr, sdoXUSERLISTDET.bxuserlistdet)
                ' One letter per list detail row. Rows whose customer record is missing are
                ' skipped without printing or a note, and the cursor still advances.
                While VBTools.serr6 <> 9
                    'Need the customer name on the letter
                    SQLStr = "select * from customer where custid = " & VBTools.SParm(sdoXUSERLISTDET.bxuserlistdet.CustID)
                    VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_CUSTOMER2, SQLStr, sdoCUSTOMER.bCustomer)
                    If VBTools.serr1 <> 9 Then

                        'get the total AR_Balance for terms printing on letter
                        SQLStr = "XARBalSum_Custid" & VBTools.SParm(sdoCUSTOMER.bCustomer.CustId)
                        VBTools.sql(Globals_Renamed.CSR_MYAR_BALANCES, SQLStr)
                        ' The totals and company sums are loaded before the bookmark fill, so the
                        ' field text for this customer can draw on them.
                        VBTools.serr3 = VBTools.SGroupFetch1(Globals_Renamed.CSR_MYAR_BALANCES, Globals_Renamed.bMyar_balances)
                        If VBTools.serr3 = 9 Then
                            Globals_Renamed.bMyar_balances.currbal = 0
                        End If

                        'get Nett balance for a company ( not including intercompany). this is used for credit
                        ' credit info is printed only on first page
                        SQLStr = "	SELECT Sum(agebal00), Sum(agebal01), Sum(agebal02), Sum(agebal03), " & _
                            "	Sum(agebal04), Sum(currbal), Sum(AvgDayToPay), Count(*) " & _
                            "	FROM AR_Balances " & _
                            "	WHERE CustID LIKE " & VBTools.SParm(sdoCUSTOMER.bCustomer.CustId) & " AND CPNYID = " & VBTools.SParm(VBTools.bpes.CpnyID)

                        VBTools.sql(Globals_Renamed.CSR_MYAR_BALANCES, SQLStr)
                        VBTools.serr3 = VBTools.SGroupFetch1(Globals_Renamed.CSR_MYAR_BALANCES, Globals_Renamed.bMyCpnyar_balances)
                        If VBTools.serr3 = 9 Then
                            Globals_Renamed.bMyCpnyar_balances.currbal = 0
                        End If

                        ' Errors are ignored here so GetObject can fail when Word is not running;
                        ' error 429 or Nothing then starts a new instance. msWord records that
                        ' this code started Word, and Word is quit after the loop only in that
                        ' case. This handler stays in force until BookmarkError is installed, so a
                        ' failure in documents.Add is checked right after the call.
                        On Error Resume Next
                        ' docApp is only Nothing for the first customer processed. Every later
                        ' customer reuses the same Word instance, and msWord keeps the value set
                        ' on that first pass.
                        If docApp Is Nothing Then
                            docApp = GetObject(, "Word.Application")
                            If Err.Number = 429 Or docApp Is Nothing Then
                                docApp = CreateObject("word.application")
                                msWord = True
                            Else
                                msWord = False
                            End If
                        End If

                        'let's find all the bookmarks in the document based on the XTEMPLD table so we
                        'we can load their values
                        VBTools.serr2 = VBTools.SqlFetch1(Globals_Renamed.CSR_XTEMPLD, "select * from xtempld where templid = " & VBTools.SParm(Globals_Renamed.bTempl.TEMPLID) & " order by bookmark", ModuleXTEMPLDDH.bXTEMPLD)
                        ' Asked once per customer, because the bookmark query runs inside the
                        ' customer loop. Answering No quits Word only if this routine started it.
                        If VBTools.serr2 = 9 Then
                            VBTools.MessBox("No bookmarks have been found (XTEMPLD) for this document. Continue Printing?", 52, "Template Error")
                            If VBTools.MessResponse() = 7 Then
                                If msWord Then docApp.Quit()
                                Exit Sub
                            End If
                        End If
                        ' GetObject may have left error 429 in Err. Clearing it here ensures the
                        ' check below only reacts to a failure in documents.Add.
                        Err.Clear()
                        docApp.documents.Add(Template:=TmplPath, NewTemplate:=False, DocumentType:=0)
                        ' A document that cannot be created ends the whole run, not just this
                        ' customer.
                        If Err.Number <> 0 Then
                            MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error")
                            If msWord Then docApp.Quit()
                            Exit Sub
                        End If
                        ' From here on, failures jump to BookmarkError, which reports the error
                        ' and resumes at the next statement. A bad bookmark therefore does not
                        ' stop the rest of the letter.
                        On Error GoTo BookmarkError
                        While VBTools.serr2 <> 9
                            ' Bookmarks are looked up by their trimmed xtempld name in the
                            ' document just created from the template.
                            rBookmark = docApp.activedocument.bookmarks(Trim(ModuleXTEMPLDDH.bXTEMPLD.BOOKMARK)).Range
                            ' Unlike the email path, the DATAFIELD value is passed here untrimmed;
                            ' only the inserted text is trimmed.
                            DataFld = GetDataFieldText(ModuleXTEMPLDDH.bXTEMPLD.DATAFIELD)

                            'Note what you enter in the .Inserttext is what will be displayed in the line
                            rBookmark.InsertAfter(Text:=Trim(DataFld))
                            ' Moves the selection to the line start after each insert.
                            docApp.Selection.HomeKey()
                            VBTools.serr2 = VBTools.SFetch1(Globals_Renamed.CSR_XTEMPLD, ModuleXTEMPLDDH.bXTEMPLD)
                        End While
                        ' Prints the document, then closes it, so the next customer starts again
                        ' from a fresh copy of the template.
                        docApp.printout()
                        docApp.ActiveDocument.Close(0)

                        SQLStr = VBTools.SParm(ModuleXTEMPLDH.bXTEMPL.TEMPLID) & " Letter generated on '" & Today & "' by " & VBTools.bpes.UserId

                        ' Records the printed letter as a customer note, using the note text built
                        ' just above.
                        Call AddNote(SQLStr, "", "", "", "N", "Letter generated", VBTools.NULLDATE, "C", "0", "0")
                    End If

                    ' Advances to the next list row. The bookmark cursor was read to its end and
                    ' is queried again for the next customer.
                    VBTools.serr6 = VBTools.SFetch1(Globals_Renamed.CSR_XUSERLISTDET, sdoXUSERLISTDET.bxuserlistdet)
                End While

                ' Word is quit only when this routine created it; an instance that was already
                ' running is left open.
                If msWord Then
                    docApp.Quit()
                End If
                docApp = Nothing

            Else
                VBTools.MessBox("Template cannot be found.", 48, "Template Error")
            End If

        Else
            VBTools.MessBox("You must specify a Template to use.", 48, "Print Error")
            ' Returns focus to the template field so the user can enter one.
            cTemplID.Focus()

        End If
        ' Keeps the normal path from running into the error handler below.
        Exit Sub

BookmarkError:
        ' The description error 5941 carries is a missing bookmark, so the message names the
        ' bookmark and template path instead of the raw text.
        If Err.Number = 5941 Then
            MsgBox("Couldn't locate Bookmark " & VBTools.SParm(ModuleXTEMPLDDH.bXTEMPLD.BOOKMARK) & " in Template: " & VBTools.SParm(ModuleXTEMPLDH.bXTEMPL.TEMPLPATH), MsgBoxStyle.Exclamation, "Insert Error")
        Else
            MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error")
        End If
        ' Execution continues after the failed statement, so the remaining bookmarks and the
        ' printout still run.
        Resume Next
    End Sub
    ''' <summary>
    ''' Prints letters for the customers returned by XGet_Dunning_Customers. It uses a fixed
    ''' template name and a fixed set of bookmarks filled from the customer record and balance
    ''' total. The template folder comes from the setup record's DefFilePath or, when that is blank,
    ''' from Word's options. Every error is ignored, so a failing step just continues with the next
    ''' statement.
    ''' </summary>
    Private Sub PrintLetter2()
        Dim opp As Object
        Dim SQLStr As String
        Dim serr As Short
        Dim cDefPath As String = ""
        Dim DefTmpl As String = ""
        Dim cval As String = ""
        Dim bmkExists As Boolean
        Dim cnt As Short

        On Error Resume Next

        SQLStr = "XGet_Dunning_Customers"
        ' With no customers returned, Word is never started.
        VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_CUSTOMER2, SQLStr, sdoCUSTOMER.bCustomer)
        If VBTools.serr1 <> 9 Then
            ' Attaches to a running Word instance when one exists, otherwise starts a new one.
            ' Nothing here quits it afterwards.
            opp = GetObject(, "Word.Application")
            If opp Is Nothing Then
                opp = CreateObject("Word.Application")
            End If

            'look for the dot template in the Default file path 3
            ' If its not there, ask
            If Trim(bxArcolpalSetup.DefFilePath) = "" Then
                cDefPath = opp.Options.DefaultFilePath(3)
            Else
                cDefPath = bxArcolpalSetup.DefFilePath
            End If
            ' Dir returns an empty string when the template file is absent from the chosen folder.
            DefTmpl = Dir(Trim(cDefPath) & "\GARROBEX Dunning Letter.dot", Microsoft.VisualBasic.FileAttribute.Normal)
            If DefTmpl = "" Then
                VBTools.MessBox("The file GARROBEX Dunning Letter.DOT was not found in the default WorkGroup Templates folder " & Trim(cDefPath) & ".", 48, "System Message")
                ' bmkExists doubles as the loop guard, so a missing template prints nothing after
                ' the message.
                bmkExists = False
            Else
                bmkExists = True
            End If
            Dim tmpName As String


            'populate headers for all customers. Based on recrods from xview_select_cust_display
            While VBTools.serr1 <> 9 And bmkExists
                opp.documents.Add(Template:="GARROBEX Dunning Letter.dot", NewTemplate:=False, DocumentType:=0)


                'format the name. Roll off a leading tilde and trailing period
                cnt = InStr(sdoCUSTOMER.bCustomer.Name, "~")
                If cnt = 0 Then
                    tmpName = sdoCUSTOMER.bCustomer.Name
                Else
                    Select Case cnt
                        Case 1
                            tmpName = Mid(sdoCUSTOMER.bCustomer.Name, 2)
                        Case Else
                            tmpName = Trim(Mid(sdoCUSTOMER.bCustomer.Name, cnt + 1)) & " " & Trim(Strings.Left(sdoCUSTOMER.bCustomer.Name, cnt - 1))
                    End Select
                End If

                With opp
                    'This is the line that is in bold followed by the blue company line both on page 1.
                    .ActiveDocument.Bookmarks("CoName").Select()


                    'This is the name line that the letter starts with as the first line in white after the blue company name.
                    .Selection.InsertAfter(Text:=Trim(tmpName))


                    'This is the Attn: name line that is on the bottom of the first page next to the logo.
                    .ActiveDocument.Bookmarks("Attn").Select()
                    ' Each bookmark is selected and its text inserted after the selection, using
                    ' the customer buffer loaded by the last fetch.
                    .Selection.InsertAfter(Text:=Trim(sdoCUSTOMER.bCustomer.Attn))


                    'This is the Address 1  line on page 1 after the Company name line and before the Address line.
                    .ActiveDocument.Bookmarks("Address1").Select()
                    .Selection.InsertAfter(Text:=Trim(sdoCUSTOMER.bCustomer.Addr1))


                    'This is the Address 22  line on page 1 line after the Company name line and before the City/State/Zip line.
                    .ActiveDocument.Bookmarks("Address2").Select()
                    .Selection.InsertAfter(Text:=Trim(sdoCUSTOMER.bCustomer.Addr2))


                    'This is the City/State/Zip line which is the third line on page 1 and the second line after the Salutation line.
                    .ActiveDocument.Bookmarks("CityStateZip").Select()
                    ' Builds a city line of the form "City, ST  Zip": a comma and one space after
                    ' the city, then two spaces before the zip.
                    .Selection.InsertAfter(Text:=Trim(sdoCUSTOMER.bCustomer.City) & ", " & Trim(sdoCUSTOMER.bCustomer.State) & "  " & Trim(sdoCUSTOMER.bCustomer.Zip))


                    'This is the Salutation line which is the top line on page 3 which is repeated in the semicolon below.
                    .ActiveDocument.Bookmarks("Salutation").Select()
                    .Selection.InsertAfter(Text:=Trim(sdoCUSTOMER.bCustomer.Salut))

                    'get the total AR_Balance for terms printing on letter
                    SQLStr = "XARBalSum_Custid" & VBTools.SParm(sdoCUSTOMER.bCustomer.CustId)
                    VBTools.sql(Globals_Renamed.CSR_MYAR_BALANCES, SQLStr)
                    ' A missing summary row zeroes currbal, so the balance bookmark shows a zero
                    ' amount rather than the previous customer's total.
                    VBTools.serr3 = VBTools.SGroupFetch1(Globals_Renamed.CSR_MYAR_BALANCES, Globals_Renamed.bMyar_balances)
                    If VBTools.serr3 = 9 Then
                        Globals_Renamed.bMyar_balances.currbal = 0
                    End If

                    'get Nett balance for a company ( not including intercompany). this is used for credit
                    ' credit info is printed only on first page
                    SQLStr = "	SELECT Sum(agebal00), Sum(agebal01), Sum(agebal02), Sum(agebal03), " & _
                            "	Sum(agebal04), Sum(currbal), Sum(AvgDayToPay), Count(*) " & _
                            "	FROM AR_Balances " & _
                            "	WHERE CustID LIKE " & VBTools.SParm(sdoCUSTOMER.bCustomer.CustId) & " AND CPNYID = " & VBTools.SParm(VBTools.bpes.CpnyID)

                    VBTools.sql(Globals_Renamed.CSR_MYAR_BALANCES, SQLStr)
                    VBTools.serr3 = VBTools.SGroupFetch1(Globals_Renamed.CSR_MYAR_BALANCES, Globals_Renamed.bMyCpnyar_balances)
                    If VBTools.serr3 = 9 Then
                        Globals_Renamed.bMyCpnyar_balances.currbal = 0
                    End If

                    .ActiveDocument.Bookmarks("CBalance").Select()
                    ' FormatCurrency uses the current culture's currency format for the balance.
                    .Selection.InsertAfter(Text:=FormatCurrency(Globals_Renamed.bMyar_balances.currbal))
                    'and finally did I mention HOMEKEY!
                    .Selection.HomeKey()
                End With

                ' Prints the active document. The next fetch then moves to the following customer,
                ' and each pass adds another document from the template.
                opp.printout()
                VBTools.serr1 = VBTools.SFetch1(Globals_Renamed.CSR_CUSTOMER2, sdoCUSTOMER.bCustomer)
            End While
            ' Only releases the reference; Word itself stays running.
            opp = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs report XCR91 through CallApplicWait, which waits for it to finish. The command passes
    ''' run, format and screen options plus a where clause that limits xUserListDet.ListID to the
    ''' current list. PRMSEP separates each option.
    ''' </summary>
    Private Sub cmdPrintList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintList.Click
        Dim cmd As String
        VBTools.MessBox("Print this list?", 260, "List Processing")
        If VBTools.MessResponse() = System.Windows.Forms.DialogResult.Yes Then
            cmd = "XCR91 /RUN" & VBTools.PRMSEP & Trim("XCR91") & "/FORMAT" & VBTools.PRMSEP & "/PSCRN" & VBTools.PRMSEP & "{xUserListDet.ListID} =" & VBTools.SParm(Globals_Renamed.bMyList.ListID) & "/WHERE"
            VBTools.CallApplicWait("ROI", cmd)

        End If

    End Sub

    '*************************************************************************
    Private Sub cTotalCond_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cTotalCond.ChkEvent
        ' Copies the value just entered for the total condition into all five bucket condition
        ' fields. Each field is enabled only long enough for SetObjectValue to write it, then
        ' disabled again, so users can only set the joining word through the total condition.
        VBTools.SetProps(Me, cCurrentCond, cCurrentCond, "Enabled", True)
        VBTools.SetProps(Me, cThirtyCond, cThirtyCond, "Enabled", True)
        VBTools.SetProps(Me, cSixtyCond, cSixtyCond, "Enabled", True)
        VBTools.SetProps(Me, cNinetyCond, cNinetyCond, "Enabled", True)
        VBTools.SetProps(Me, cOverCond, cOverCond, "Enabled", True)

        VBTools.serr1 = VBTools.SetObjectValue(cCurrentCond, ChkStrg)
        VBTools.serr1 = VBTools.SetObjectValue(cThirtyCond, ChkStrg)
        VBTools.serr1 = VBTools.SetObjectValue(cSixtyCond, ChkStrg)
        VBTools.serr1 = VBTools.SetObjectValue(cNinetyCond, ChkStrg)
        VBTools.serr1 = VBTools.SetObjectValue(cOverCond, ChkStrg)
        VBTools.SetProps(Me, cCurrentCond, cCurrentCond, "Enabled", False)
        VBTools.SetProps(Me, cThirtyCond, cThirtyCond, "Enabled", False)
        VBTools.SetProps(Me, cSixtyCond, cSixtyCond, "Enabled", False)
        VBTools.SetProps(Me, cNinetyCond, cNinetyCond, "Enabled", False)
        VBTools.SetProps(Me, cOverCond, cOverCond, "Enabled", False)
    End Sub

    ''' <summary>
    ''' The startup order matters. ApplInit comes before the buffer bindings and cursors, ScreenInit
    ''' comes after them, and the grid is set up after ScreenInit. The form then loads the setup and
    ''' user records, creates the default statement generator, and displays the fields with their
    ''' defaults.
    ''' </summary>
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Get the Registration utility from the application level
        'and determine of the XC 150.00 module is registered
        RegObj = New clsSSReg()

        ' The email failure form is loaded here so the send routines can fill its list later.
        VBTools.LoadForm(frmEmailFailures)

        VBTools.ApplInit()
        ' Each SetAddr pairs a named working buffer with its null counterpart. Code elsewhere uses
        ' the null copy to reset a buffer (CopyClass) or to detect an unchanged default, as
        ' PrintLetter does with the template ID.
        VBTools.SetAddr(0, "bxUserListDet", sdoXUSERLISTDET.bxuserlistdet, sdoXUSERLISTDET.nxuserlistdet)
        VBTools.SetAddr(0, "bCustomer2", Globals_Renamed.bCustomer2, sdoCUSTOMER.nCustomer)
        VBTools.SetAddr(15, "bMyRemove", Globals_Renamed.bMyRemove, Globals_Renamed.nMyRemove)
        VBTools.SetAddr(15, "bUnbound", Globals_Renamed.bUnbound, Globals_Renamed.nUnbound)
        VBTools.SetAddr(15, "bMyList", Globals_Renamed.bMyList, Globals_Renamed.nMyList)
        VBTools.SetAddr(15, "bTempl", Globals_Renamed.bTempl, Globals_Renamed.nTempl)
        VBTools.SetAddr(15, "bemailTempl", Globals_Renamed.bEmailTempl, Globals_Renamed.nEmailTempl)
        VBTools.SetAddr(15, "bAction", Globals_Renamed.bAction, Globals_Renamed.nAction)
        ' Each cursor handle stored in Globals_Renamed here is reused by the query loops in the
        ' handlers. A handler that runs before Load has no cursor to use.
        VBTools.SqlCursorEx(Globals_Renamed.CSR_USERLISTDET, 0, "CSR_USERLISTDET", "xUserListDet, customer", "xUserListDet")
        VBTools.SqlCursorEx(Globals_Renamed.CSR_CUSTOMER2, 15, "CSR_CUSTOMER2", "Customer", "Customer")
        VBTools.SqlCursorEx(Globals_Renamed.CSR_BALANCES, 15, "CSR_BALANCES", "bBalances", "bBalances")
        VBTools.SqlCursorEx(Globals_Renamed.CSR_MYAR_BALANCES, 15, "CSR_MYAR_BALANCES", "MYAR_BALANCES", "MYAR_BALANCES")
        VBTools.SqlCursorEx(Globals_Renamed.CSR_USERREC, 16655, "CSR_USERREC", "CSR_USERREC", "CSR_USERREC")
        VBTools.SqlCursorEx(Globals_Renamed.cXuserlists, 15, "CXUSERLISTS", "XUSERLISTS", "XUSERLISTS")
        VBTools.SqlCursorEx(Globals_Renamed.CSR_XUSERCUSTLIST, 271, "csr_xusercustlist", "xusercustlist", "xusercustlist")
        VBTools.SqlCursorEx(Globals_Renamed.CSR_XUSERLISTDET, 15, "CSR_XUSERLISTDET", "xUserListDet", "xUserListDet")
        VBTools.SqlCursorEx(Globals_Renamed.CSR_XTEMPL, 15, "CSR_XTEMPL", "xtempl", "xtempl")
        VBTools.SqlCursorEx(Globals_Renamed.CSR_XTEMPLD, 15, "CSR_XTEMPLD", "xtempld", "xtempld")
        VBTools.SqlCursorEx(Globals_Renamed.CSR_XCOLLECTORNOTES, 15, "CSR_XCOLLECTORNOTES", "XCollectorNotes", "XCollectorNotes")
        InitRptFormat()
        VBTools.ScreenInit()

        ' An unregistered module only triggers a message; loading continues with full function.
        bRegistered = RegObj.IsModuleRegistered(RegObj.GetARPalName())
        If Not bRegistered Then
            RegObj.DisplayNagMsg("AR Collections Manager")
        End If

        ' The returned memory handle is what MFirst and MNext walk when Begin Processing removes
        ' rows. Extending the grid with bMyRemove adds the per-row Remove flag.
        Globals_Renamed.MemHandle_Spread1 = VBTools.DetailSetup(Globals_Renamed.CSR_USERLISTDET, SAFGrid1, VBTools.PNULL, sdoXUSERLISTDET.bxuserlistdet, Globals_Renamed.bCustomer2, VBTools.PNULL, VBTools.PNULL)
        VBTools.DetailSetupExtend(SAFGrid1, Globals_Renamed.bMyRemove)
        VBTools.SetButton(5, 0, 0)
        VBTools.SetLevelChg(0, 4)
        ' Starts in single-customer add mode, matching the "A" case of Begin Processing.
        Globals_Renamed.bUnbound.Action = "A"

        VBTools.serr1 = VBTools.SqlFetch1(VBTools.c1, "XARCOLPALSETUP_ALL", bxArcolpalSetup)
        ' No setup row leaves DefFilePath blank, which makes PrintLetter2 fall back to Word's own
        ' folder.
        If VBTools.serr1 = 9 Then
            bxArcolpalSetup.DefFilePath = ""
        End If

        VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_USERREC, "UserRec_Type_UserId" & VBTools.SParm("U") & VBTools.SParm(VBTools.bpes.UserId), bUserrec)

        ' Created without a customer only to supply the statement format ID shown on screen.
        ' SendEmails replaces it with a per-customer generator.
        StatementGenerator = New PDFfileCreator()
        cStatementsPathAndFileName.Text = StatementGenerator.stmtFormatID

        VBTools.DispFields(Me, VBTools.CNULL, VBTools.CNULL)
        VBTools.SetDefaults(Me, VBTools.CNULL, VBTools.CNULL)
        VBTools.SetLevelChg(0, 4)
        ' The "1=2" condition matches no rows, so the list cursor is run once with an empty result
        ' before cListID_ChkEvent uses it for inserts.
        VBTools.sql(Globals_Renamed.cXuserlists, "select * from xuserlists where 1=2")
        VBTools.SetStatusBarText("beta 1.4", "")
    End Sub

    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Calls ScreenExit when the form closes.
        VBTools.ScreenExit("", "")
    End Sub

    Private Sub Update1_UpdateEvent(ByVal Level As Short, ByVal InsertFlg As Short, ByVal LevelsDone As Short, ByVal LevelsLeft As Short, ByRef RetVal As Short) Handles Update1.UpdateEvent
        Dim ans As Short
        ' Only level 0 gets an explicit success value; RetVal for other levels is left as passed
        ' in.
        If Level = 0 Then RetVal = 0

    End Sub


    Private Sub cbEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEmail.Click
        ' SetLevelChg runs after the mailing, as in the template and action handlers.
        SendEmails()
        VBTools.SetLevelChg(0, 4)
    End Sub

    Private Sub cTemplID_ChkEvent(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cTemplID.ChkEvent
        VBTools.SetLevelChg(0, 4)
    End Sub

    Private Sub safEmailTemplate_ChkEvent(ByRef ChkStrg As String, ByRef RetVal As Short) Handles safEmailTemplate.ChkEvent
        VBTools.SetLevelChg(0, 4)
    End Sub

    ''' <summary>
    ''' Validates the entered list ID against xuserlists. An unknown non-blank ID can be created on
    ''' the spot as "New List" owned by the current user. Declining returns 32000 in RetVal, exits
    ''' before bMyList.ListID and the grid change, and so leaves the current list in place. A blank
    ''' ID skips the prompt and still becomes the current list.
    ''' </summary>
    Private Sub cListID_ChkEvent(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cListID.ChkEvent
        Dim ans As Short
        ans = VBTools.PVChkFetch1(cListID, VBTools.c1, ChkStrg, sdoXUSERLISTS.bxuserlists)
        If ans = 9 And Trim(ChkStrg) <> "" Then
            VBTools.MessBox(VBTools.SParm(ChkStrg) & " not found - would you like to add it?", 36, "Add List?")
            If VBTools.MessResponse() = System.Windows.Forms.DialogResult.Yes Then
                ' Resetting from the null buffer first clears fields left over from the previous
                ' lookup, so only the four set below carry values.
                sdoXUSERLISTS.bxuserlists.CopyClass(sdoXUSERLISTS.nxuserlists)
                sdoXUSERLISTS.bxuserlists.ListID = ChkStrg
                sdoXUSERLISTS.bxuserlists.ListName = "New List"
                sdoXUSERLISTS.bxuserlists.UserID = VBTools.bpes.UserId
                ' The insert runs inside its own transaction on the list cursor that Load
                ' prepared.
                VBTools.TranBeg(-1)
                VBTools.SInsert1(CShort(Globals_Renamed.cXuserlists), "xuserlists", sdoXUSERLISTS.bxuserlists)
                VBTools.TranEnd()
            Else
                RetVal = 32000
                Exit Sub
            End If
        End If
        Globals_Renamed.bMyList.ListID = ChkStrg
        ' Reloads the grid from the new list ID.
        VBTools.DetailLoad(SAFGrid1)
        VBTools.SetLevelChg(0, 4)
    End Sub


    ''' <summary>
    ''' Adds one open action note to every customer in the list, using the action chosen in
    ''' bxaction. The note is due today plus the action's nextcotactnumdays, so a 14-day action
    ''' entered on the 1st is due on the 15th. It reads the list through cursor c12 and buffer
    ''' bxuserlistdet2 instead of the cursor and buffer used by the grid and mail loops.
    ''' </summary>
    Private Sub cbCreateAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCreateAction.Click
        Dim TodayDt As Integer
        Dim NextDt As Integer
        Dim serr2 As Short
        Dim SQLStr As String
        Dim serr As Short
        Dim noteTxt As String
        Dim ActionCnt As Integer
        ' bxaction is filled by the safaction check; a blank action ID creates nothing.
        If Trim(bxaction.actionid) <> "" Then
            VBTools.GetSysDate(TodayDt)
            ' The due date is computed once before the loop, so every note in a run shares it.
            VBTools.DatePlusDays(TodayDt, bxaction.nextcotactnumdays, NextDt)
            ActionCnt = 0
            'display grid
            SQLStr = "xuserlist_details " & VBTools.SParm(VBTools.bpes.UserId) & VBTools.SParm(Globals_Renamed.bMyList.ListID)
            VBTools.serr6 = VBTools.SqlFetch1(VBTools.c12, SQLStr, sdoXUSERLISTDET.bxuserlistdet2)
            While VBTools.serr6 <> 9
                'load Customer Record here first
                SQLStr = "select * from customer where custid = " & VBTools.SParm(sdoXUSERLISTDET.bxuserlistdet2.CustID)
                ' The customer record is loaded before AddNote, which takes no customer ID.
                ' Customers with no record are skipped and not counted.
                VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_CUSTOMER2, SQLStr, sdoCUSTOMER.bCustomer)
                If VBTools.serr1 <> 9 Then
                    noteTxt = Trim(bxaction.actionid) & " Created on " & Today & " by " & VBTools.SParm(VBTools.bpes.UserId) & " using List Processor xc14800."
                    ' Unlike the letter and email notes, these pass the action ID, type and
                    ' description, the computed due date and status "O".
                    AddNote(noteTxt, "", "", bxaction.actionid, bxaction.actiontype, bxaction.actiondesc, NextDt, "O", "0", "0")
                    ActionCnt = ActionCnt + 1

                End If
                VBTools.serr6 = VBTools.SFetch1(VBTools.c12, sdoXUSERLISTDET.bxuserlistdet2)
            End While

            ' The count covers only customers whose note was added.
            VBTools.MessBox(ActionCnt & " Actions were created. They can be accessed from the Collections Manager screen.", 64, "Actions Processed")
        Else
            VBTools.MessBox("Please select an Action first.", 64, "No Action Selected")
        End If
    End Sub

    Private Sub safaction_ChkEvent(ByRef ChkStrg As String, ByRef RetVal As Short) Handles safaction.ChkEvent
        ' The lookup result goes back as RetVal, and on success bxaction holds the action that
        ' Create Action uses.
        RetVal = VBTools.PVChkFetch1(safaction, VBTools.c1, ChkStrg, bxaction)
        VBTools.SetLevelChg(0, 4)

    End Sub

    ''' <summary>
    ''' Enables the controls for the chosen list action. A enables only the single-customer field, B
    ''' enables the balance criteria and status and disables the single-customer field, and R and C
    ''' disable all of them. Any other value leaves the controls unchanged.
    ''' </summary>
    Private Sub cAction_0_ChkEvent(ByRef ChkStrg As String, ByRef retval As Short) Handles cAction_0.ChkEvent
        Select Case Trim(ChkStrg)
            Case "A"
                VBTools.SetProps(Me, cAddCustomer, cAddCustomer, "Enabled", True)

                VBTools.SetProps(Me, cTotal, cTotal, "Enabled", False)
                VBTools.SetProps(Me, cTotalChk, cTotalChk, "Enabled", False)

                VBTools.SetProps(Me, cCurrent, cCurrent, "Enabled", False)
                VBTools.SetProps(Me, cCurrentChk, cCurrentChk, "Enabled", False)

                VBTools.SetProps(Me, cThirty, cThirty, "Enabled", False)
                VBTools.SetProps(Me, cThirtyChk, cThirtyChk, "Enabled", False)

                VBTools.SetProps(Me, cSixty, cSixty, "Enabled", False)
                VBTools.SetProps(Me, cSixtyChk, cSixtyChk, "Enabled", False)

                VBTools.SetProps(Me, cNinety, cNinety, "Enabled", False)
                VBTools.SetProps(Me, cNinetyChk, cNinetyChk, "Enabled", False)

                VBTools.SetProps(Me, cOver, cOver, "Enabled", False)
                VBTools.SetProps(Me, cOverChk, cOverChk, "Enabled", False)

                VBTools.SetProps(Me, cTotalCond, cTotalCond, "Enabled", False)

                VBTools.SetProps(Me, cTotalOpp, cTotalOpp, "Enabled", False)
                VBTools.SetProps(Me, cCurrentOpp, cCurrentOpp, "Enabled", False)
                VBTools.SetProps(Me, cThirtyOpp, cThirtyOpp, "Enabled", False)
                VBTools.SetProps(Me, cSixtyOpp, cSixtyOpp, "Enabled", False)
                VBTools.SetProps(Me, cNinetyOpp, cNinetyOpp, "Enabled", False)
                VBTools.SetProps(Me, cOverOpp, cOverOpp, "Enabled", False)
                VBTools.SetProps(Me, cStatus, cStatus, "Enabled", False)

            Case "B"
                VBTools.SetProps(Me, cAddCustomer, cAddCustomer, "Enabled", False)

                VBTools.SetProps(Me, cTotal, cTotal, "Enabled", True)
                VBTools.SetProps(Me, cTotalChk, cTotalChk, "Enabled", True)
                VBTools.SetProps(Me, cCurrent, cCurrent, "Enabled", True)
                VBTools.SetProps(Me, cCurrentChk, cCurrentChk, "Enabled", True)
                VBTools.SetProps(Me, cThirty, cThirty, "Enabled", True)
                VBTools.SetProps(Me, cThirtyChk, cThirtyChk, "Enabled", True)
                VBTools.SetProps(Me, cSixty, cSixty, "Enabled", True)
                VBTools.SetProps(Me, cSixtyChk, cSixtyChk, "Enabled", True)
                VBTools.SetProps(Me, cNinety, cNinety, "Enabled", True)
                VBTools.SetProps(Me, cNinetyChk, cNinetyChk, "Enabled", True)
                VBTools.SetProps(Me, cOver, cOver, "Enabled", True)
                VBTools.SetProps(Me, cOverChk, cOverChk, "Enabled", True)
                VBTools.SetProps(Me, cTotalCond, cTotalCond, "Enabled", True)

                VBTools.SetProps(Me, cTotalCond, cTotalCond, "Enabled", True)
                VBTools.SetProps(Me, cTotalOpp, cTotalOpp, "Enabled", True)
                VBTools.SetProps(Me, cCurrentOpp, cCurrentOpp, "Enabled", True)
                VBTools.SetProps(Me, cThirtyOpp, cThirtyOpp, "Enabled", True)
                VBTools.SetProps(Me, cSixtyOpp, cSixtyOpp, "Enabled", True)
                VBTools.SetProps(Me, cNinetyOpp, cNinetyOpp, "Enabled", True)
                VBTools.SetProps(Me, cOverOpp, cOverOpp, "Enabled", True)
                VBTools.SetProps(Me, cStatus, cStatus, "Enabled", True)

            Case "R"
                VBTools.SetProps(Me, cAddCustomer, cAddCustomer, "Enabled", False)

                VBTools.SetProps(Me, cTotal, cTotal, "Enabled", False)
                VBTools.SetProps(Me, cTotalChk, cTotalChk, "Enabled", False)

                VBTools.SetProps(Me, cCurrent, cCurrent, "Enabled", False)
                VBTools.SetProps(Me, cCurrentChk, cCurrentChk, "Enabled", False)

                VBTools.SetProps(Me, cThirty, cThirty, "Enabled", False)
                VBTools.SetProps(Me, cThirtyChk, cThirtyChk, "Enabled", False)

                VBTools.SetProps(Me, cSixty, cSixty, "Enabled", False)
                VBTools.SetProps(Me, cSixtyChk, cSixtyChk, "Enabled", False)

                VBTools.SetProps(Me, cNinety, cNinety, "Enabled", False)
                VBTools.SetProps(Me, cNinetyChk, cNinetyChk, "Enabled", False)

                VBTools.SetProps(Me, cOver, cOver, "Enabled", False)
                VBTools.SetProps(Me, cOverChk, cOverChk, "Enabled", False)

                VBTools.SetProps(Me, cTotalCond, cTotalCond, "Enabled", False)
                VBTools.SetProps(Me, cTotalCond, cTotalCond, "Enabled", False)

                VBTools.SetProps(Me, cTotalOpp, cTotalOpp, "Enabled", False)
                VBTools.SetProps(Me, cCurrentOpp, cCurrentOpp, "Enabled", False)
                VBTools.SetProps(Me, cThirtyOpp, cThirtyOpp, "Enabled", False)
                VBTools.SetProps(Me, cSixtyOpp, cSixtyOpp, "Enabled", False)
                VBTools.SetProps(Me, cNinetyOpp, cNinetyOpp, "Enabled", False)
                VBTools.SetProps(Me, cOverOpp, cOverOpp, "Enabled", False)
                VBTools.SetProps(Me, cStatus, cStatus, "Enabled", False)

            Case "C"
                VBTools.SetProps(Me, cAddCustomer, cAddCustomer, "Enabled", False)

                VBTools.SetProps(Me, cTotal, cTotal, "Enabled", False)
                VBTools.SetProps(Me, cTotalChk, cTotalChk, "Enabled", False)

                VBTools.SetProps(Me, cCurrent, cCurrent, "Enabled", False)
                VBTools.SetProps(Me, cCurrentChk, cCurrentChk, "Enabled", False)

                VBTools.SetProps(Me, cThirty, cThirty, "Enabled", False)
                VBTools.SetProps(Me, cThirtyChk, cThirtyChk, "Enabled", False)

                VBTools.SetProps(Me, cSixty, cSixty, "Enabled", False)
                VBTools.SetProps(Me, cSixtyChk, cSixtyChk, "Enabled", False)

                VBTools.SetProps(Me, cNinety, cNinety, "Enabled", False)
                VBTools.SetProps(Me, cNinetyChk, cNinetyChk, "Enabled", False)

                VBTools.SetProps(Me, cOver, cOver, "Enabled", False)
                VBTools.SetProps(Me, cOverChk, cOverChk, "Enabled", False)

                VBTools.SetProps(Me, cTotalCond, cTotalCond, "Enabled", False)
                VBTools.SetProps(Me, cTotalCond, cTotalCond, "Enabled", False)

                VBTools.SetProps(Me, cTotalOpp, cTotalOpp, "Enabled", False)
                VBTools.SetProps(Me, cCurrentOpp, cCurrentOpp, "Enabled", False)
                VBTools.SetProps(Me, cThirtyOpp, cThirtyOpp, "Enabled", False)
                VBTools.SetProps(Me, cSixtyOpp, cSixtyOpp, "Enabled", False)
                VBTools.SetProps(Me, cNinetyOpp, cNinetyOpp, "Enabled", False)
                VBTools.SetProps(Me, cOverOpp, cOverOpp, "Enabled", False)
                VBTools.SetProps(Me, cStatus, cStatus, "Enabled", False)

        End Select
    End Sub

    Private Sub cmdSendStatements_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendStatements.Click
        ' Uses the same SendEmails routine as the email button.
        IncludeARStatementFlag = True
        SendEmails()
    End Sub

    ''' <summary>
    ''' Emails every customer in the current list. The body comes from the email template, with each
    ''' ~BOOKMARK~ token replaced by its field text. When statements are included and the customer's
    ''' PrtStmt is 1, a PDF statement is built and attached. Customers without an address go to the
    ''' failure list. Each sent mail adds a customer note, plus a second note when the statement
    ''' could not be built. Errors jump to olErr, which marks the current mail as failed and
    ''' resumes. A failed mail is neither sent nor counted.
    ''' </summary>
    Public Sub SendEmails()
        Dim olApp, oMail, oRecip, olRoot, olOut As Object
        Dim EmailBody, NewLine, DataFld As String
        Dim EmailAddr, sPath, sFile As String
        Dim EmailSentCnt As Integer
        Dim NoEmailCnt As Integer
        Dim SQLStr As String
        Dim StmtAttachmentReady As Boolean = False
        Dim StmtAttachmentSuccessCount As Int16 = 0
        Dim ErrMsg As String = String.Empty
        Dim AttachStmtFlag As Boolean = False
        Dim MailFailed As Boolean = False

        EmailSentCnt = 0
        NoEmailCnt = 0

        Me.Cursor = Cursors.WaitCursor

        ' The statement option is read from includeStmtChk on every run, and that value decides
        ' the flag used below.
        If Globals_Renamed.bUnbound.includeStmtChk = 1 Then
            IncludeARStatementFlag = True
        Else
            IncludeARStatementFlag = False
        End If

        ' Failures are suppressed so olApp stays Nothing when Outlook is not running; the next
        ' step then tries to start it.
        On Error Resume Next
        olApp = GetObject(, "Outlook.Application")

        On Error GoTo olErr
        If olApp Is Nothing Then
            olApp = CreateObject("Outlook.Application")
            ' The cursor is reset on this and every other early exit, because the reset at the end
            ' is never reached from them.
            If olApp Is Nothing Then
                VBTools.MessBox("Problems occurred creating Outlook Application, please check Outlook installation.", 48, "Automation Error")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            'wait for start up
            olRoot = olApp.GetNamespace("MAPI")
            olOut = olRoot.GetDefaultFolder(6) 'link to Outlook Outbox
            ' WORKAROUND: adding pause to allow Outlook to fully load.
            System.Threading.Thread.Sleep(3000)
        End If

        'pass only the template id value for the email template
        VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_XTEMPL, "select * from xtempl where templid = " & VBTools.SParm(Globals_Renamed.bEmailTempl.TEMPLID), ModuleXTEMPLDH.bXTEMPL)
        If VBTools.serr1 <> 9 Then
            sPath = Trim(ModuleXTEMPLDH.bXTEMPL.TEMPLPATH)
            If Trim(sPath) = "" Then
                VBTools.MessBox("The TemplatePath has not been defined for this template " & VBTools.SParm(Globals_Renamed.bEmailTempl.TEMPLID) & "- no emails sent.", 48, "System Message")
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                ' Dir returns an empty string for a missing file, which stops the run before any
                ' customer is processed.
                sFile = Dir(Trim(sPath), Microsoft.VisualBasic.FileAttribute.Normal)
                If sFile = "" Then
                    VBTools.MessBox("The file " & VBTools.SParm(sPath) & " was not found.", 48, "System Message")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
            ' Clear the email failure list form
            frmEmailFailures.lstEmailFailures.Items.Clear()

            ' create user list  dataset
            SQLStr = "xuserlist_details " & VBTools.SParm(VBTools.bpes.UserId) & VBTools.SParm(Globals_Renamed.bMyList.ListID)
            ' One pass per list detail row; the cursor advances at the end of every pass, whatever
            ' happened to the customer.
            VBTools.serr6 = VBTools.SqlFetch1(Globals_Renamed.CSR_XUSERLISTDET, SQLStr, sdoXUSERLISTDET.bxuserlistdet)
            While VBTools.serr6 <> 9
                ' Need the customer name on the letter
                SQLStr = "select * from customer where custid = " & VBTools.SParm(sdoXUSERLISTDET.bxuserlistdet.CustID)

                ' Resets the customer buffer first, so a failed fetch cannot leave the previous
                ' customer's data to be mailed.
                sdoCUSTOMER.bCustomer.CopyClass(sdoCUSTOMER.nCustomer)

                VBTools.serr1 = VBTools.SqlFetch1(Globals_Renamed.CSR_CUSTOMER2, SQLStr, sdoCUSTOMER.bCustomer)
                If VBTools.serr1 <> 9 Then
                    ' set the att sts chk from customer rec PrtStmt value
                    AttachStmtFlag = (sdoCUSTOMER.bCustomer.PrtStmt = 1)

                    ' A customer rejected by this check is skipped entirely: no balances, address
                    ' lookup or failure-list entry.
                    If EmailLogic_IncludeThisCustomer(sdoXUSERLISTDET.bxuserlistdet.CustID.Trim, sdoCUSTOMER.bCustomer.PrtStmt, IncludeARStatementFlag) Then

                        'get the total AR_Balance for terms printing on letter
                        SQLStr = "XARBalSum_Custid" & VBTools.SParm(sdoCUSTOMER.bCustomer.CustId)
                        VBTools.sql(Globals_Renamed.CSR_MYAR_BALANCES, SQLStr)
                        ' A missing summary row zeroes currbal, so the email does not show the
                        ' previous customer's total.
                        VBTools.serr3 = VBTools.SGroupFetch1(Globals_Renamed.CSR_MYAR_BALANCES, Globals_Renamed.bMyar_balances)
                        If VBTools.serr3 = 9 Then
                            Globals_Renamed.bMyar_balances.currbal = 0
                        End If

                        'get Nett balance for a company ( not including intercompany). this is used for credit
                        ' credit info is printed only on first page
                        SQLStr = "	SELECT Sum(agebal00), Sum(agebal01), Sum(agebal02), Sum(agebal03), " & _
                                "	Sum(agebal04), Sum(currbal), Sum(AvgDayToPay), Count(*) " & _
                                "	FROM AR_Balances " & _
                                "	WHERE CustID LIKE " & VBTools.SParm(sdoCUSTOMER.bCustomer.CustId) & " AND CPNYID = " & VBTools.SParm(VBTools.bpes.CpnyID)

                        VBTools.sql(Globals_Renamed.CSR_MYAR_BALANCES, SQLStr)
                        ' Company sums go to their own buffer, separate from the customer totals
                        ' above.
                        VBTools.serr3 = VBTools.SGroupFetch1(Globals_Renamed.CSR_MYAR_BALANCES, Globals_Renamed.bMyCpnyar_balances)
                        If VBTools.serr3 = 9 Then
                            Globals_Renamed.bMyCpnyar_balances.currbal = 0
                        End If
                        'Create eMail message
                        EmailAddr = GetEmailAddress(sdoCUSTOMER.bCustomer.CustId)
                        'if print statement flag then create statement file and attach to the email message
                        If IncludeARStatementFlag And sdoCUSTOMER.bCustomer.PrtStmt = 1 Then
                            ' build a new pdf generator for the customer
                            StatementGenerator = New PDFfileCreator(sdoCUSTOMER.bCustomer.CustId.Trim)
                            ' create Statement pdf file
                            StatementGenerator.CreatePDFFile(sdoCUSTOMER.bCustomer.CustId.Trim)
                            ' set a flag to handle applicable messages.
                            StmtAttachmentReady = Not StatementGenerator.ErrorFlag
                        End If

                        If Trim(EmailAddr) <> "" Then
                            ' Cleared for each customer, so an error while building one mail
                            ' blocks only that mail.
                            MailFailed = False
                            oMail = olApp.CreateItem(0) 'mail item
                            With oMail
                                oRecip = .Recipients.Add(EmailAddr)
                                oRecip.Type = 1 'olTo
                                .Subject = "Payment Collection Inquiry"
                                ' A template read error is raised out of GetEmailBody into olErr,
                                ' which marks this mail as failed.
                                EmailBody = GetEmailBody(ModuleXTEMPLDH.bXTEMPL.TEMPLPATH)

                                'First lets add all of the bookmark fields to the document.
                                VBTools.serr2 = VBTools.SqlFetch1(Globals_Renamed.CSR_XTEMPLD, "select * from xtempld where templid = " & VBTools.SParm(Globals_Renamed.bEmailTempl.TEMPLID) & " order by bookmark", ModuleXTEMPLDDH.bXTEMPLD)
                                ' Asked once per customer. Answering No ends the whole run, and
                                ' mails already sent remain sent.
                                If VBTools.serr2 = 9 Then
                                    VBTools.MessBox("No bookmarks have been found (XTEMPLD) for this document. Continue EMail?", 52, "Template Error")
                                    If VBTools.MessResponse() = 7 Then
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                End If
                                While VBTools.serr2 <> 9
                                    DataFld = GetDataFieldText(Trim(ModuleXTEMPLDDH.bXTEMPLD.DATAFIELD))
                                    NewLine = "~" & Trim(ModuleXTEMPLDDH.bXTEMPLD.BOOKMARK) & "~"
                                    ' Replaces every occurrence from the first character with a
                                    ' case-sensitive match. For example, a BOOKMARK "NAME" turns
                                    ' "Dear ~NAME~" into "Dear " followed by the field text, but
                                    ' leaves "~name~" unchanged.
                                    EmailBody = Replace(EmailBody, NewLine, DataFld, 1, -1, CompareMethod.Binary)
                                    VBTools.serr2 = VBTools.SFetch1(Globals_Renamed.CSR_XTEMPLD, ModuleXTEMPLDDH.bXTEMPLD)
                                End While

                                .body = EmailBody

                                If IncludeARStatementFlag And sdoCUSTOMER.bCustomer.PrtStmt = 1 Then
                                    If StmtAttachmentReady Then
                                        ' Attaches the PDF whose path the generator recorded. Only
                                        ' successful attachments are counted for the summary.
                                        .attachments.add(StatementGenerator.stmtPDFExportFileNameAndPath)
                                        StmtAttachmentSuccessCount += 1
                                    End If
                                End If

                                .Importance = 2 'olImportanceHigh
                                ' An error anywhere above sets MailFailed through olErr, so the
                                ' half-built mail is not sent.
                                If Not MailFailed Then .Send()
                            End With

                            If Not MailFailed Then
                                EmailSentCnt += 1

                                oMail = Nothing
                                ErrMsg = String.Empty
                                ' The note gets a "[Statement Attached]" suffix only when
                                ' statements were requested for this customer and the generator
                                ' reported no error.
                                If IncludeARStatementFlag And Not StatementGenerator.ErrorFlag And sdoCUSTOMER.bCustomer.PrtStmt = 1 Then
                                    ErrMsg = " [Statement Attached]"
                                End If

                                NewLine = "eMail created on '" & Today & "' to '" & EmailAddr & "' by " & VBTools.bpes.UserId.Trim & ErrMsg

                                Call AddNote(NewLine, "", "", "", "N", "eMail created.", VBTools.NULLDATE, "C", "0", "0")
                                If IncludeARStatementFlag And sdoCUSTOMER.bCustomer.PrtStmt = 1 Then
                                    ' A failed statement build gets its own note with the
                                    ' generator's last error message. The email itself has already
                                    ' gone without the attachment.
                                    If StatementGenerator.ErrorFlag Then
                                        ' log message to customer notes
                                        ErrMsg = "Error sending statement attachment: '" & Today & "':'" & StatementGenerator.LastErrorMsg & "' by " & VBTools.bpes.UserId
                                        Call AddNote(ErrMsg, "", "", "", "N", "eMail created.", VBTools.NULLDATE, "C", "0", "0")
                                    End If
                                End If
                            End If
                        Else
                            NoEmailCnt += 1
                            ' The customer ID is listed for the failure form and counted as
                            ' unsent.
                            frmEmailFailures.lstEmailFailures.Items.Add(sdoCUSTOMER.bCustomer.CustId)
                        End If
                    End If 'selected customer from customer list
                End If

                VBTools.serr6 = VBTools.SFetch1(Globals_Renamed.CSR_XUSERLISTDET, sdoXUSERLISTDET.bxuserlistdet)
            End While
            oMail = Nothing
            oRecip = Nothing
            olApp = Nothing

            Me.Cursor = Cursors.Default


            ' Missing addresses produce the failure form with the sent count. The statement
            ' attachment count appears only in the plain success message.
            If frmEmailFailures.lstEmailFailures.Items.Count <> 0 Then
                frmEmailFailures.lEmailFailure.Text = EmailSentCnt & " eMails were sent. The following Customer ID's did not have an email address and emails could not be sent."
                VBTools.DispForm(frmEmailFailures, -1)
            Else
                'report successful eMail send
                If StmtAttachmentSuccessCount > 0 Then
                    ErrMsg = String.Format("Attached Statements {0}", StmtAttachmentSuccessCount)
                Else
                    ErrMsg = String.Empty
                End If
                MsgBox(EmailSentCnt & " eMails sent. " & ErrMsg, MsgBoxStyle.Information, "eMail Results")
            End If

        End If
        Me.Cursor = Cursors.Default
        Exit Sub
olErr:
        ' Marks the current mail as failed before resuming, so the Send and counting steps that
        ' follow skip it.
        MailFailed = True
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error")
        ' Resumes at the statement after the one that failed, so the run continues with the rest
        ' of this customer and then the next.
        Resume Next

    End Sub

End Class
