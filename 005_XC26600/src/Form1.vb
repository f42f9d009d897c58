' Maintains a list of customers for one selected user in a grid and saves it with audit stamps.
' Form1_Load must run first: it registers the record buffers and cursors, creates the grid's
' memory array and records whether the module is registered. The user ID field and the load-all
' action both reload the grid for the chosen user. The update event stamps each grid row before it
' is saved. The registration flag set at load is shared with cmdLoadAll_Click, which cuts the grid
' to three rows when the module is unregistered.
Partial Friend Class Form1
#Region "Template Generated Code"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        ' The flag stays True only while InitializeComponent runs, so handlers that check
        ' IsInitializing can tell designer setup from user actions.
        m_IsInitializing = True
        InitializeComponent()
        m_IsInitializing = False
    End Sub

#End Region

#If SS = 1 Then
#Else

    Protected m_IsInitializing As Boolean
    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property
#End If

    Public DynamicsSLTemplateDialog As New My.DynamicsSLTemplateForm
    Private RegObj As clsSSReg
    Private bRegistered As Boolean


    Public Event QuickPrint(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)

    Private Sub Form1_Shown2(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If IS_AppServer() <> 0 Then
            Dim iMsg As Integer = 37396
            SendMessage_to_SWim(Me.Handle.ToInt32(), iMsg, 0, 0)
        End If
        ' The update control's levels are copied into the template dialog before Localize runs, so
        ' the dialog works with the same levels as the form.
        DynamicsSLTemplateDialog.Application_Levels = Update1.Levels
        DynamicsSLTemplateDialog.Localize()
    End Sub

    ''' <summary>
    ''' The last-update date, program and user always come from the current session. The creation
    ''' fields take those same values only when CrtdProg is blank. For example, a new row with an
    ''' empty Crtd_Prog gets creation values equal to its update values, while an existing row keeps
    ''' its original creation stamp.
    ''' </summary>
    Private Sub SetTDSFields(ByRef CrtdDateTime As Integer, ByRef CrtdProg As String, ByRef CrtdUser As String, ByRef LupdDateTime As Integer, ByRef LupdProg As String, ByRef LupdUser As String)

        GetSysDate(LupdDateTime)
        LupdProg = Trim$(BPES.ScrnNbr)
        LupdUser = Trim$(BPES.UserId)
        If Trim(CrtdProg) = "" Then
            CrtdDateTime = LupdDateTime
            CrtdProg = LupdProg
            CrtdUser = LupdUser
        End If

    End Sub

    Private Sub cmdLoadAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim icol As Short


        ' A blank user ID stops the load before any SQL is sent.
        If (Trim(bUnbound.userid) = "") Then
            MessBox("Please select a user.", 0, "User Customer List")
        Else
            ' The stored procedure receives three parameters in order: the selected user, the
            ' screen number and the signed-in user.
            sql(c1, "XLoad_All_Custs" & sParm(bUnbound.userid) & sParm(BPES.ScrnNbr) & sParm(BPES.UserId))

            SetLevelChg(1, 4)
            DetailLoad(SAFGrid1)

            If Not bRegistered Then
                '-- CSTM
                If (MArrayCnt(MemHandle_Spread1) > 3) Then
                    serr1 = MFirst(MemHandle_Spread1, icol)
                    While (serr1 <> 9)
                        If (MGetRowNum(MemHandle_Spread1) > 3) Then
                            serr1 = MDelete(MemHandle_Spread1, icol)
                        Else
                            serr1 = MNext(MemHandle_Spread1, icol)
                        End If
                    End While
                    ' The cursor is reset to the first row so that the redisplay starts at the
                    ' top.
                    serr1 = MFirst(MemHandle_Spread1, icol)
                    MDisplay(MemHandle_Spread1)
                End If
                ' This notice appears on every load while the module is unregistered, even when
                ' there were three rows or fewer.
                MsgBox("A maximum of 3 Customers will be allowed until module is registered." & vbCrLf & vbCrLf & "Please contact Example Consulting, Inc at 1 800 555 0100 for assistance.", vbInformation, "Trial Version")
            End If

        End If
    End Sub


    Private Sub cUserID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cUserID.ChkEvent

        ' The typed user ID is stored in the unbound buffer and the grid is reloaded for that
        ' user.
        SetLevelChg(0, 4)
        bUnbound.userid = ChkStrg
        DetailLoad(SAFGrid1)

    End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        RegObj = New clsSSReg()
        ApplInit()
        SetAddr(1, "bXUserLists", bxuserlists, nxuserlists)
        SetAddr(0, "bUnbound", bUnbound, nUnbound)
        SqlCursorEx(CSR_XUSERLISTS, 1, "CSR_XUSERLISTS", "XUserLists", "XUserLists")
        SqlCursorEx(CSR_CUSTOMER, 15, "CSR_CUSTOMER", "Customer", "Customer")

        ScreenInit()

        'Response to registration check.  If registered, nothing happens.  If not, a schedule is checked
        'to see if it is time to display the nagscreen or not
        bRegistered = RegObj.IsModuleRegistered(RegObj.GetARPalName)
        ' bRegistered is kept for the form's lifetime and checked again by cmdLoadAll_Click.
        If Not bRegistered Then
            RegObj.DisplayNagMsg("AR Collections Manager")
        End If
        '---------------------------------------------------------------------------


        bUnbound.userid = BPES.UserId
        DispFields(Me, cUserID, cUserID)
        ' The returned handle identifies the grid's memory array and is used by every M-prefixed
        ' array call in this form.
        MemHandle_Spread1 = DetailSetup(CSR_XUSERLISTS, SAFGrid1, PNULL, bxuserlists, PNULL, PNULL, PNULL)
        DetailLoad(SAFGrid1)

    End Sub

    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ScreenExit("", "")
    End Sub


    Private Sub SAFGrid1_LineGotFocus(ByRef MaintFlg As Short, ByRef RetVal As Short) Handles SAFGrid1.LineGotFocusEvent


        ' When MaintFlg is 0, the line takes the selected user's ID, so rows entered in the grid
        ' belong to that user.
        If (MaintFlg = 0) Then
            bxuserlists.UserID = bUnbound.userid
        End If

    End Sub

    Private Sub Update1_UpdateEvent(ByVal Level As Short, ByVal InsertFlg As Short, ByVal LevelsDone As Short, ByVal LevelsLeft As Short, ByRef RetVal As Short) Handles Update1.UpdateEvent

        Dim i As Short

        If (Level = 0) Then
            RetVal = 0
        End If

        If (Level = 1) Then
            ' The loop visits each array row through bxuserlists, stamps the row's audit fields,
            ' and MUpdate writes the buffer back into the array before the cursor moves on.
            serr1 = MFirst(MemHandle_Spread1, i)
            While (serr1 <> 9)
                With bxuserlists
                    SetTDSFields(.Crtd_Datetime, .Crtd_Prog, .Crtd_User, .LUpd_DateTime, .LUpd_Prog, .LUpd_User)
                End With

                MUpdate(MemHandle_Spread1)
                serr1 = MNext(MemHandle_Spread1, i)
            End While
            ' The cursor returns to the first row and the grid is redisplayed so that it shows the
            ' stamped values.
            serr1 = MFirst(MemHandle_Spread1, i)
            MDisplay(MemHandle_Spread1)
        End If
    End Sub

End Class
