' Maintains action records in one grid and, for the selected action, the users assigned to it in a
' second grid. Load registers record buffers and cursors, binds each grid to its table, and loads
' both. Moving to a saved action line reloads the user grid and fills in each row's display-only
' user name. Before a header or user row is saved, SetTDSFields stamps its audit fields.
Imports Solomon.Kernel

Partial Friend Class Form1
    Public Event QuickPrint(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        m_IsInitializing = False
    End Sub
#Region "Menu Events"
#End Region
#Region "Other Methods"
    Protected m_IsInitializing As Boolean = True
    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property
    ''' <summary>
    ''' Last-update date, program and user always come from the current session. Creation fields are
    ''' copied from them only when CrtdProg is blank, so a record that already has a creator keeps
    ''' its original creation values.
    ''' </summary>
    Private Sub SetTDSFields(ByRef CrtdDateTime As Integer, _
                        ByRef CrtdProg As String, _
                        ByRef CrtdUser As String, _
                        ByRef LupdDateTime As Integer, _
                        ByRef LupdProg As String, _
                        ByRef LupdUser As String)
        Call GetSysDate(LupdDateTime)
        LupdProg = Trim$(bpes.ScrnNbr)
        LupdUser = Trim$(bpes.UserId)

        If Trim$(CrtdProg) = "" Then
            CrtdDateTime = LupdDateTime
            CrtdProg = LupdProg
            CrtdUser = LupdUser
        End If
    End Sub
    ''' <summary>
    ''' RetVal is set to False whether or not the module is registered, so this check only shows the
    ''' registration message and never rejects the entered value.
    ''' </summary>
    Private Sub cACTIONID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cACTIONID.ChkEvent

        If Not bRegistered Then
            RegObj.DisplayNagMsg("AR Collections Manager")
        End If

        RetVal = False
    End Sub
#End Region
#Region "Form Structures & Variables"
    Dim RegObj As clsSSReg
    Dim bRegistered As Boolean
#End Region
#Region "Form Events"
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        RegObj = New clsSSReg
        ApplInit()
        SetAddr(0, "bXAction", bxaction, nxaction)
        SetAddr(1, "bxnaActionUsr", sdoXNAACTIONUSR.bxnaActionUsr, sdoXNAACTIONUSR.nxnaactionusr)
        SetAddr(15, "bUserRec", ModuleUSERRECBAS.bUserrec, ModuleUSERRECBAS.nUserrec)
        SetAddr(15, "bxunbound", bxUnbound, nxUnbound)
        SqlCursorEx(CSR_XAction, 0, "CSR_XAction", "xaction", "xaction")
        SqlCursorEx(CSR_xnaActionUsr, 1, "CSR_xnaActionUsr", "xnaActionUsr", "xnaActionUsr")
        SqlCursorEx(CSR_USER, 16399, "CSR_USER", "UserRec", "UserRec")

        ScreenInit()

        ' The result is kept in bRegistered so cACTIONID_Chk can repeat the message without
        ' querying registration again.
        bRegistered = RegObj.IsModuleRegistered(RegObj.GetARPalName)

        If Not bRegistered Then
            RegObj.DisplayNagMsg("AR Collections Manager")
        End If

        ' The memory handle kept for Spread2 is what DetailLoadExtUserAssign later uses to walk
        ' that grid's rows.
        MemHandle_Spread1 = DetailSetup(CSR_XAction, Spread1, PNULL, bxaction, PNULL, PNULL, PNULL)
        MemHandle_Spread2 = DetailSetup(CSR_xnaActionUsr, Spread2, PNULL, sdoXNAACTIONUSR.bxnaActionUsr, PNULL, PNULL, PNULL)
        ' Extending Spread2 with bxUnbound lets each row carry a user name that is not a column of
        ' the assignment table.
        serr1 = DetailSetupExtend(Spread2, bxUnbound)
        DetailLoad(Spread1)
        DetailLoad(Spread2)
    End Sub
    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call ScreenExit("", "")
    End Sub
    Private Sub Form1_Shown2(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Dim lSwimMsg_LOADED_FORM_DONE As Integer = &H9214

        If IS_AppServer() Then                      'Indicate to SWim that the form has loaded.
            SendMessage_to_SWim(MyBase.Handle, lSwimMsg_LOADED_FORM_DONE, 0, 0)
        End If

        DynamicsSLTemplateDialog.Application_Levels = Update1.Levels
        DynamicsSLTemplateDialog.Localize()
    End Sub
#End Region
#Region "Updates"
    Private Sub Update1_UpdateEvent(ByVal Level As Short, ByVal InsertFlg As Short, ByVal LevelsDone As Short, ByVal LevelsLeft As Short, ByRef RetVal As Short) Handles Update1.UpdateEvent

        ' Only level 0 is stamped here. Assignment rows get their stamps in Spread2_LineChkEvent
        ' instead.
        If Level = 0 Then 'Header
            With bxaction
                SetTDSFields(.crtd_datetime, .crtd_prog, .crtd_user, .lupd_datetime, .lupd_prog, .lupd_user)
            End With
        End If

    End Sub
#End Region
#Region "Spread Events"
    Private Sub Spread1_LineChkEvent(ByRef Action As Short, ByRef MaintFlg As Short, ByRef RetVal As Short) Handles Spread1.LineChkEvent

    End Sub
    Private Sub Spread2_LineChkEvent(ByRef Action As Short, ByRef MaintFlg As Short, ByRef RetVal As Short) Handles Spread2.LineChkEvent
        ' A line with MaintFlg 0 is linked to the current action, given status "A", and stamped.
        ' Its blank CrtdProg means the creation fields get filled as well.
        If MaintFlg = 0 Then
            With sdoXNAACTIONUSR.bxnaActionUsr

                .ActionID = Module2.bxaction.actionid
                .Status = "A"
                SetTDSFields(.Crtd_Datetime, .Crtd_Prog, .Crtd_User, .LUpd_DateTime, .LUpd_Prog, .LUpd_User)

            End With
        End If

        ' A line with MaintFlg 2 is relinked to the current action and restamped. The creation
        ' fields stay as they were, because CrtdProg is already set.
        If MaintFlg = 2 Then
            With sdoXNAACTIONUSR.bxnaActionUsr

                .ActionID = Module2.bxaction.actionid
                SetTDSFields(.Crtd_Datetime, .Crtd_Prog, .Crtd_User, .LUpd_DateTime, .LUpd_Prog, .LUpd_User)

            End With

        End If
    End Sub
    Private Sub Spread1_LineGotFocusEvent(ByRef maintflg As Short, ByRef retval As Short) Handles Spread1.LineGotFocusEvent

        ' When maintflg is 0, the handler exits early and the user grid is not reloaded.
        If maintflg = 0 Then
            Exit Sub
        End If
        ' The user grid is reloaded only when TestLevelChg(1) returns 4. Any other result sets
        ' retval to &H7D00, shows the save prompt and returns focus to the action ID field.
        If TestLevelChg(1) = 4 Then
            DetailLoad(Spread2)
            DetailLoadExtUserAssign()
        Else
            retval = &H7D00
            MessBox("Please save this record first.  You can CTRL+S when on the grid to save the record.", 0, "Warning")
            ApplSetfocus(Me.cACTIONID)
        End If

    End Sub

    ''' <summary>
    ''' Walks the in-memory rows of Spread2 from MFirst until MNext returns 9. For each row it looks
    ''' up the user, writes the trimmed name into bxUnbound, and MUpdate stores that name back into
    ''' the row. Afterwards it moves to row 1 and redisplays the grid.
    ''' </summary>
    Private Sub DetailLoadExtUserAssign()
        Dim MaintFlg As Short
        Dim RowNum As Short
        Dim CurrentRow As Short
        Dim RetVal As Short = 0
        CurrentRow = 0

        RowNum = MGetRowNum(MemHandle_Spread2)

        RetVal = MFirst(MemHandle_Spread2, MaintFlg)

        While (RetVal <> 9)
            CurrentRow = CurrentRow + 1
            Call GetUserRecord(sdoXNAACTIONUSR.bxnaActionUsr.UserID)
            bxUnbound.UserName = bUserrec.UserName.Trim

            Call MUpdate(MemHandle_Spread2)

            RetVal = MNext(MemHandle_Spread2, MaintFlg)
        End While

        Call MSetRow(MemHandle_Spread2, 1)
        Call MDisplay(MemHandle_Spread2)
    End Sub

    Private Sub cUserID_ChkEvent(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cUserID.ChkEvent
        ' Uses the same lookup as the grid loop, but for the typed ID, then refreshes cUserName so
        ' the name appears at once.
        Call GetUserRecord(ChkStrg)
        bxUnbound.UserName = bUserrec.UserName.Trim
        Call DispField(cUserName)
    End Sub
#End Region
End Class
