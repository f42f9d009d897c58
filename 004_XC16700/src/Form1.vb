' Runs a maintenance screen that links customers to a selected user, with the user as the header
' level and the user's customer rows in a grid backed by a memory array. The form load registers
' the record buffers, opens the cursors and creates the grid, which sets MemHandle_Spread1; the
' grid, load and save handlers all depend on that handle. Choosing a user reloads the grid, and
' saving stamps audit fields on every row before they are written. While the module is
' unregistered, adding and bulk loading are limited to three customers.
#Region "Imports"
Option Strict Off
Option Explicit On


#End Region
Partial Friend Class Form1
#Region " Windows Form Designer generated code "
    Inherits System.Windows.Forms.Form
#End Region

#Region "Region Variables"
    ''' <summary>
    ''' Gets its application levels from Update1 when the form is shown, not when it is built.
    ''' </summary>
    Public DynamicsSLTemplateDialog As New My.DynamicsSLTemplateForm()
    Protected m_IsInitializing As Boolean ' Variable to determine if form is initializing or not
    Private RegObj As clsSSReg
    Private bRegistered As Boolean
#End Region

#Region "Form Events"
    ''' <summary>
    ''' On an application server, sends message &amp;H9234 to the form's own window handle. It then
    ''' copies the update control's levels into the template dialog before localizing it.
    ''' </summary>
    Private Sub Form1_Shown2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim iMessage As Integer

        If IS_AppServer() Then   ''KLUDGE Hack to get AppServer deployments to show the Screen
            iMessage = &H9234
            SendMessage_to_SWim(Handle.ToInt32, iMessage, 0, 0)
        End If

        DynamicsSLTemplateDialog.Application_Levels = Update1.Levels
        DynamicsSLTemplateDialog.Localize()
    End Sub

    Public Event QuickPrint(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()

        ' Stays True for the whole of InitializeComponent, so IsInitializing lets handlers that
        ' fire during setup tell designer setup apart from user action.
        m_IsInitializing = True

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        m_IsInitializing = False
    End Sub

    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property

    ''' <summary>
    ''' Stamps the last-update fields with the current system date, screen number and user. A blank
    ''' CrtdProg marks a record that was never saved, so its created fields are filled with the same
    ''' three values. For example, a new row ends with crtd_user equal to lupd_user.
    ''' </summary>
    Private Sub SetTDSFields(ByRef CrtdDateTime As Integer, ByRef CrtdProg As String, ByRef CrtdUser As String, ByRef LupdDateTime As Integer, ByRef LupdProg As String, ByRef LupdUser As String)
        GetSysDate(LupdDateTime)
        LupdProg = Trim(bpes.ScrnNbr)
        LupdUser = Trim(bpes.UserId)

        If Trim(CrtdProg) = "" Then
            CrtdDateTime = LupdDateTime
            CrtdProg = LupdProg
            CrtdUser = LupdUser
        End If
    End Sub

    ''' <summary>
    ''' Fetches the customer into bCustomer after resetting it from nCustomer, then shows the name
    ''' in the grid row. When unregistered and the array already holds more than three rows, it
    ''' returns 32000 through RetVal.
    ''' </summary>
    Private Sub cCustID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cCustID.ChkEvent
        bCustomer.CopyClass(nCustomer)
        serr1 = SqlFetch1(CSR_CUSTOMER, "Customer_All" & SParm(ChkStrg), bCustomer)

        bXUserCustList.custname = bCustomer.Name
        DispField(cCustName)

        If Not bRegistered Then
            If MArrayCnt(MemHandle_Spread1) > 3 Then
                MsgBox("A maximum of 3 customers will be allowed until module is registered." & vbCrLf & vbCrLf & "Please contact Sample Software Group at 1 800 555 0100 for assistance.", MsgBoxStyle.Information, "Trial Version")
                RetVal = 32000
            End If
        End If
    End Sub

    Private Sub cmdLoadAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoadAll.Click
        Dim Rownum As Short

        ' Returns early with no user chosen, because the bulk load is keyed on bUserrec.UserId.
        If Trim(bUserrec.UserId) = "" Then
            MessBox("Please select a user.", 0, "User Customer List")
            Exit Sub
        End If

        ' Set pKey Values
        sql(c1, "XLoad_All_Custs" & SParm(bUserrec.UserId) & SParm(bpes.ScrnNbr) & SParm(bpes.UserId))

        ' Compare and set Detail Inquiry Level
        SetLevelChg(1, 4)
        DetailLoad(SAFGrid1)

        ' When unregistered, walks the array from the first row and deletes every row whose row
        ' number is above 3. The walk stops when a call returns 9. It then rewinds and redraws the
        ' grid, and shows the trial notice even if nothing was deleted.
        If Not bRegistered Then
            If MArrayCnt(MemHandle_Spread1) > 3 Then
                serr1 = MFirst(MemHandle_Spread1, Rownum)

                Do Until serr1 = 9
                    If MGetRowNum(MemHandle_Spread1) > 3 Then
                        serr1 = MDelete(MemHandle_Spread1, Rownum)
                    Else
                        serr1 = MNext(MemHandle_Spread1, Rownum)
                    End If
                Loop
                serr1 = MFirst(MemHandle_Spread1, Rownum)
                MDisplay(MemHandle_Spread1)
            End If
            MsgBox("A maximum of 3 Customers will be allowed until module is registered." & vbCrLf & vbCrLf & "Please contact Sample Software Group at 1 800 555 0100 for assistance.", MsgBoxStyle.Information, "Trial Version")
        End If
    End Sub

    Private Sub cmdPrintList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintList.Click
        Dim ParmStrg As String
        Dim eventId As String
        Dim RetVal As Short

        MessBox("Print user's customer list?", 260, "User Customer List")

        RetVal = MessResponse()

        ' Runs the report only when the prompt's response is 6. The report is filtered to the
        ' selected user.
        If RetVal = 6 Then
            ParmStrg = "XCR92 /RUN" & PRMSEP & "[UserID] = " & SParm(bUserrec.UserId) & _
                      "/WHERE" & PRMSEP & "XCR92/FORMAT" & PRMSEP & "/PSCRN"

            eventId = "ROI"
            CallApplicWait(eventId, ParmStrg)
        End If
    End Sub

    ''' <summary>
    ''' Stores the entered user in the header buffer before reloading, so the grid shows that user's
    ''' rows.
    ''' </summary>
    Private Sub cUserID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cUserID.ChkEvent
        ' Compare and set Header Inquiry Level
        SetLevelChg(0, 4)

        bUserrec.UserId = ChkStrg
        DetailLoad(SAFGrid1)
    End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' RegObj must exist before the registration check near the end of this handler.
        RegObj = New clsSSReg
        ApplInit()

        ' Set Addresses
        SetAddr(1, "bXUserCustList", bXUserCustList, nxUserCustList)
        SetAddr(0, "bUserRec", bUserrec, nUserrec)


        ' Opens a cursor for each of the three tables used here; the grid's detail cursor is among
        ' them.
        SqlCursorEx(CSR_XUSERCUSTLIST, 1, "CSR_XUSERCUSTLIST", "XUserCustList", "XUserCustList")
        SqlCursorEx(CSR_CUSTOMER, 15, "CSR_CUSTOMER", "Customer", "Customer")
        SqlCursorEx(CSR_USER, 16384, "CSR_USER", "UserRec", "UserRec")

        ScreenInit()

        bRegistered = RegObj.IsModuleRegistered(RegObj.GetARPalName())
        If Not bRegistered Then
            RegObj.DisplayNagMsg("AR Collections Manager")
        End If

        ' Creates the grid's memory array; every later M* call uses this handle.
        MemHandle_Spread1 = DetailSetup(CSR_XUSERCUSTLIST, SAFGrid1, PNULL, bXUserCustList, PNULL, PNULL, PNULL)
        DetailLoad(SAFGrid1)

        ' Set Screen To Initial State
        SetButton(7, 0, 0)
    End Sub

    ' Exit Routine
    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ScreenExit("", "")
    End Sub
#End Region

#Region "Grid Events"
    Private Sub SAFGrid1_LineGotFocus(ByRef MaintFlg As Short, ByRef RetVal As Short) Handles SAFGrid1.LineGotFocusEvent
        ' Only when MaintFlg is 0, stamps the selected user onto the line so it belongs to the
        ' current header.
        If MaintFlg = 0 Then
            bXUserCustList.userid = bUserrec.UserId
        End If
    End Sub
#End Region

#Region "DSLUpdate Events"
    Private Sub Update1_UpdateEvent(ByVal Level As Short, ByVal InsertFlg As Short, ByVal LevelsDone As Short, ByVal LevelsLeft As Short, ByRef RetVal As Short) Handles Update1.UpdateEvent
        Dim Rownum As Short

        If Level = 0 Then
            ' Handle Level 0 Processing
            RetVal = 0
        End If

        ' Stamps audit fields on each array row and writes the buffer back with MUpdate, then
        ' returns to the first row and redisplays.
        If Level = 1 Then
            ' Handle Level 1 Processing
            serr1 = MFirst(MemHandle_Spread1, Rownum)
            Do Until serr1 = 9
                With bXUserCustList
                    SetTDSFields(.crtd_datetime, .crtd_prog, .crtd_user, .lupd_datetime, .lupd_prog, .lupd_user)
                End With
                MUpdate(MemHandle_Spread1)
                serr1 = MNext(MemHandle_Spread1, Rownum)
            Loop
            serr1 = MFirst(MemHandle_Spread1, Rownum)
            MDisplay(MemHandle_Spread1)
        End If
    End Sub
#End Region

End Class
