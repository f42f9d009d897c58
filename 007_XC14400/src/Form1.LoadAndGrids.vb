' Sets up an accounts receivable collections screen and keeps a shared note panel in step with its
' grids. On load it registers record buffers and SQL cursors, runs ScreenInit, then binds three
' detail grids: Spread1 to AR documents, Spread2 to collector notes, and Spread3 on frmWorkList to
' worklist notes. When a row gains focus in Spread1 or Spread2, its note text goes into
' txtCurrentNote2 and its line number into lblLineNbr. The delete button reads those two controls
' back, so it acts on whichever note was shown last.
Imports Solomon.Kernel
Imports Microsoft.Dynamics.SL.ObjectModel

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setup runs in a fixed order: forms are loaded, then ApplInit, then buffer and cursor
    ''' registration, then ScreenInit, then grid binding. DetailSetup uses cursors and buffers
    ''' declared earlier, so it has to come after those calls.
    ''' </summary>
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim sUserName As String
        Dim sPOPulled As String = ""
        sUserName = ""

        RegObj = New clsSSReg

        Dim sdate As String

        LoadForm(frmAddNote)
        LoadForm(frmDocGen)
        LoadForm(frmWorkList)
        LoadForm(frmEditNote)

        ' Use For Fullwindow Forms
        SSTab1.SelectedIndex = 0

        ApplInit()

        SetAddr((0), "bUnbound", Global_Renamed.bUnbound, Global_Renamed.nUnbound)
        SetAddr((1), "bXCollectorNotes", Module1.bxcollectornotes, Module1.nxcollectornotes)
        SetAddr((2), "bARDoc", sdoARDOC.bARDoc, sdoARDOC.nARDoc)
        SetAddr((3), "bXCollectorNotes2", Global_Renamed.bxcollectornotes2, Global_Renamed.nxcollectornotes2)
        ' bxWorkListExt is registered here so it can be passed below as the second buffer of the
        ' Spread3 grid.
        SetAddr((15), "bxWorkListExt", bxWorkListExt, nxWorkListExt)
        SetAddr((15), "bCustomer", sdoCUSTOMER.bCustomer, sdoCUSTOMER.nCustomer)
        SetAddr((15), "bBatch", sdoBATCH.bBatch, sdoBATCH.nBatch)
        SetAddr((15), "bMyAR_Balances", Global_Renamed.bMyar_balances, Global_Renamed.nMyar_balances)
        SetAddr((15), "bMyPrintInvoice", Global_Renamed.bMyPrintInvoice, Global_Renamed.nMyPrintInvoice)
        SetAddr((15), "bUnboundContact", Global_Renamed.bUnboundContact, Global_Renamed.nUnboundContact)
        SetAddr((15), "bUnbounddocgen", Global_Renamed.bUnboundDocGen, Global_Renamed.nUnboundDocGen)
        SqlCursorEx(Global_Renamed.CSR_CUSTOMER, 15, "CSR_CUSTOMER", "CUSTOMER", "CUSTOMER")
        SqlCursorEx(Global_Renamed.CSR_BATCH, 15, "CSR_BATCH", "BATCH", "BATCH")
        SqlCursorEx(CSR_PJINVHDR, 15, "CSR_PJINVHDR", "PJINVHDR", "PJINVHDR")
        SqlCursorEx(CSR_MYAR_BALANCES, 15, "CSR_MYAR_BALANCES", "MYAR_BALANCES", "MYAR_BALANCES")
        SqlCursorEx(Global_Renamed.CSR_XCOLLECTORNOTES, 1, "CSR_XCOLLECTORNOTES", "XCollectorNotes", "XCollectorNotes")
        SqlCursorEx(Global_Renamed.CSR_ARDOC, 258, "CSR_ARDOC", "ARDOC", "ARDOC")
        SqlCursorEx(Global_Renamed.CSR_SOSHIPHEADER, 47, "CSR_SOSHIPHEADER", "bSOShipHeader", "bSOShipHeader")
        SqlCursorEx(CSR_XNoteContact, 15, "CSR_XNoteContact", "XNoteContact", "XNoteContact")
        SqlCursorEx(CSR_XAction, 15, "CSR_XAction", "XAction", "XAction")
        SqlCursorEx(CSR_XCOLLECTORNOTES2, 3, "CSR_XCOLLECTORNOTES2", "XCollectorNotes", "")
        SqlCursorEx(CSR_Address, 271, "CSR_Address", "Address", "Address")
        SqlCursorEx(CSR_SOAddress, 271, "CSR_SOAddress", "SOAddress", "SOAddress")
        SqlCursorEx(CSR_CustContact, 271, "CSR_CustContact", "CustContact", "CustContact")
        SqlCursorEx(CSR_XSIAddrEXT, 271, "CSR_XSIAddrExt", "XSIAddrExt", "XSIAddrExt")
        SqlCursorEx(CSR_XCUSTEXT, 271, "CSR_XCUSTEXT", "XCustExt", "XCustExt")
        SqlCursorEx(CSR_XTEMPL, 271, "CSR_XTEMPL", "XTEMPL", "XTEMPL")
        SqlCursorEx(CSR_XTEMPLD, 271, "CSR_XTEMPLD", "XTEMPLD", "XTEMPLD")
        SqlCursorEx(CSR_XCOLLECTORNOTES3, 271, "CSR_XCOLLECTORNOTES3", "XCOLLECTORNOTES", "XCOLLECTORNOTES")
        SqlCursorEx(CSR_USERREC, 16655, "CSR_USERREC", "CSR_USERREC", "CSR_USERREC")
        SqlCursorEx(CSR_ReportFormat, 16655, "CSR_ReportFormat", "CSR_ReportFormat", "CSR_ReportFormat")

        ScreenInit()

        ' A failed registration check only shows a message. Loading goes on either way.
        bRegistered = RegObj.IsModuleRegistered(RegObj.GetARPalName())
        If Not bRegistered Then
            RegObj.DisplayNagMsg("AR Collections Manager")
        End If

        'initializes variable in bUnbound 
        bUnbound.NoteOpt = "O"
        bUnbound.DocOpt = "O"
        bUnbound.RefNbr = ""

        ' Each DetailSetup returns a memory handle that is stored in a field. Later handlers pass
        ' that handle to MSetLineStatus, MUpdate and MDisplay, so it must be set before any grid
        ' event fires.
        MemHandle_Spread1 = DetailSetup(CSR_ARDOC, Spread1, PNULL, sdoARDOC.bARDoc, PNULL, PNULL, PNULL)
        DetailSetupExtend(Spread1, bMyPrintInvoice)
        MemHandle_Spread2 = DetailSetup(CSR_XCOLLECTORNOTES, Spread2, PNULL, bxcollectornotes, PNULL, PNULL, PNULL)
        ' Spread3 belongs to frmWorkList, which LoadForm loaded above. DetailLoad fills it
        ' straight away, and that is why bxcollectornotes2 can be tested for a customer at the end
        ' of this method.
        MemHandle_Spread3 = DetailSetup(CSR_XCOLLECTORNOTES2, frmWorkList.Spread3, PNULL, bxcollectornotes2, bxWorkListExt, PNULL, PNULL)
        DetailLoad(frmWorkList.Spread3)

        SetButton((247), (0), (0))
        SetButton((245), (1), (0))
        SetButton((245), (2), (0))

        sdate = "03/05/2002"

        serr1 = SqlFetch1(c1, "XARCOLPALSETUP_ALL", bxarcolpalsetup)
        ' If the fetch returns 9, DefFilePath is set to an empty string instead of keeping what
        ' the buffer held.
        If (serr1 = 9) Then
            bxarcolpalsetup.DefFilePath = ""
        End If

        ' The key passed is the literal type "U" followed by the current user's id from bpes.
        serr1 = SqlFetch1(CSR_USERREC, "UserRec_Type_UserId" & SParm("U") & SParm(bpes.UserId), bUserrec)

        If Trim(sPOPulled) <> "" Then
            SetObjectValue(cCustID, sPOPulled)
            Select Case UCase(Trim(sUserName))
                Case "EMAIL"
                    EmailCust("EMAILQQ")
                Case Else
            End Select
        Else
            ' If the worklist buffer holds a customer id after loading, the user is told that the
            ' worklist has items.
            If Trim(bxcollectornotes2.custid) <> "" Then
                MessBox("You have items in your worklist.", 0, "Collections Manager")
            End If
        End If

    End Sub

    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' On close, control passes to ScreenExit with two empty arguments.
        ScreenExit("", "")
    End Sub

    '' -----------------------------------------------------------------------------
    ''
    ''                                Spread1 - DetailScreen SSDB Grid Control
    ''
    '' -----------------------------------------------------------------------------
    Private Sub Spread1_LineChkEvent(ByRef Action As Short, ByRef MaintFlg As Short, ByRef RetVal As Short) Handles Spread1.LineChkEvent

        ' Every line check sets status 4 on level 2 and on Spread1's current memory line, whatever
        ' the value of Action.
        SetLevelChg(2, 4)
        MSetLineStatus(MemHandle_Spread1, 4)

    End Sub

    Private Sub Spread1_LineGotFocus(ByRef MaintFlg As Short, ByRef RetVal As Short) Handles Spread1.LineGotFocusEvent

        ' The focused document's reference number is copied into bUnbound.RefNbr so other code can
        ' use it.
        bUnbound.RefNbr = bARDoc.RefNbr_Renamed

        ' The note is looked up by customer id plus document reference number. If none matches
        ' (status 9), the panel and label are cleared, so cmdDelNote will then ask for a note to
        ' be selected.
        serr1 = SqlFetch1(CSR_XCOLLECTORNOTES3, "XCollectorNotes_RefNbr " + SParm(bCustomer.CustId) + SParm(bARDoc.RefNbr_Renamed), bxcollectornotes3)

        If (serr1 = 9) Then
            txtCurrentNote2.Text = ""
            lblLineNbr.Text = ""
        Else
            ' The eight text fields are joined with no separator. For example, "Called " followed
            ' by "twice" displays as "Called twice".
            txtCurrentNote2.Text = bxcollectornotes3.notetext1 & bxcollectornotes3.notetext2 & bxcollectornotes3.notetext3 & bxcollectornotes3.notetext4 & bxcollectornotes3.notetext5 & bxcollectornotes3.notetext6 & bxcollectornotes3.notetext7 & bxcollectornotes3.notetext8
            lblLineNbr.Text = bxcollectornotes3.notelinenbr
        End If

    End Sub

    ''' <summary>
    ''' No fetch is needed here, because the focused row's data is already in bxcollectornotes.
    ''' </summary>
    Private Sub Spread2_LineGotFocus(ByRef MaintFlg As Short, ByRef RetVal As Short) Handles Spread2.LineGotFocusEvent

        txtCurrentNote2.Text = bxcollectornotes.notetext1 & bxcollectornotes.notetext2 & bxcollectornotes.notetext3 & bxcollectornotes.notetext4 & bxcollectornotes.notetext5 & bxcollectornotes.notetext6 & bxcollectornotes.notetext7 & bxcollectornotes.notetext8
        lblLineNbr.Text = bxcollectornotes.notelinenbr
    End Sub

    Private Sub Update1_UpdateEvent(ByVal Level As Short, ByVal InsertFlg As Short, ByVal LevelsDone As Short, ByVal LevelsLeft As Short, ByRef RetVal As Short) Handles Update1.UpdateEvent

        ' Levels 0 and 2 set RetVal to 0, and level 0 also resets the level 0 status to 4. Levels
        ' 1 and 3 leave RetVal as it was passed in.
        Select Case Level
            Case 0

                RetVal = 0 'get valid

                SetLevelChg(0, 4)
            Case 1
            Case 2
                RetVal = 0
            Case 3
        End Select
    End Sub

    Private Sub cmdDelNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelNote.Click
        ' A delete needs a valid customer and a note showing in the panel. Otherwise the user gets
        ' a prompt.
        If isCustomerIDValid(bCustomer.CustId) = True Then
            If txtCurrentNote2.Text <> "" Then

                ' The row is chosen by the line number in lblLineNbr together with the current
                ' customer. That line number may have come from Spread1's lookup or from Spread2's
                ' focused row.
                sql(CSR_XCOLLECTORNOTES, "Delete from xcollectornotes where notelinenbr = " + SParm(lblLineNbr.Text) + " and custid = " + SParm(bCustomer.CustId))
                txtCurrentNote2.Text = ""

                ' After the delete, the memory array is updated, Spread2 is reloaded from its
                ' cursor, and the grid is redisplayed. The label is cleared last so that a second
                ' click cannot target the same line number.
                MUpdate(MemHandle_Spread2)

                DetailLoad(Spread2)
                MDisplay(MemHandle_Spread2)

                lblLineNbr.Text = ""
            Else
                MessBox("Please select a note to delete.", 0, "Delete Current Note")
            End If
        Else
            MessBox("Please select a customer.", 0, "Collections Manager")
        End If
    End Sub

#Region "Windows Form Designer generated code "
#End Region
End Class
