' Maintains a template header record (the xtempl table, buffer bXTEMPL) together with its detail
' lines (xtempld, buffer bXTEMPLD) shown in the spread1 grid. Load binds the header buffer to
' level 0 and the detail buffer to level 1, opens one cursor per table, and ties the grid to the
' detail cursor through MemHandle_Spread1. Field check handlers look up the template ID, require
' an existing file path, and clear the path when the type changes, while the Browse button fills
' the path from a file dialog. On save, Update1 stamps audit fields on the header at level 0 and
' on every detail line at level 1.
Option Strict Off
Option Explicit On

Imports Microsoft.Dynamics.SL
Imports Microsoft.Dynamics.BusinessFrameworks.VisualBasic.PVO
Imports Solomon.SLEnums
Imports Solomon.SLControls
Imports Solomon
Imports About_Renamed

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Public DynamicsSLTemplateDialog As New My.DynamicsSLTemplateForm
    Protected m_IsInitializing As Boolean = True
    'object for form specific registration information
    Dim RegObj As clsSSReg
    Dim bRegistered As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        m_IsInitializing = False
    End Sub

#Region "Basic Functions"
    Private Sub Form1_Shown2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Message to server to trigger background processes
        If IS_AppServer() Then
            Dim send1 As Integer
            Dim Ret As Integer
            send1 = &H9214  ' Server init msg    
            Ret = SendMessage_to_SWim(Me.Handle.ToInt32, send1, 0, 0)
        End If
        'Using the Dynamics SL default template dialog	
        DynamicsSLTemplateDialog.Application_Levels = Update1.Levels
        ' Localize runs after Application_Levels is copied from Update1, so the dialog uses this
        ' screen's level setup.
        DynamicsSLTemplateDialog.Localize()
    End Sub

    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property

    Public Event QuickPrint As QuickPrintEventHandler

    Public Delegate Sub QuickPrintEventHandler(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
#End Region

#Region "Form Fields"
    ''' <summary>
    ''' Last-update fields are refreshed on every call from the system date, screen number and user.
    ''' Created fields are filled only while CrtdProg is blank, so a new record gets created values
    ''' equal to its update values, and an existing record keeps its original ones.
    ''' </summary>
    Private Sub SetTDSFields(ByRef CrtdDateTime As Integer, ByRef CrtdProg As String, ByRef CrtdUser As String, ByRef LupdDateTime As Integer, ByRef LupdProg As String, ByRef LupdUser As String)
        'Set Audit fields
        GetSysDate(LupdDateTime)
        LupdProg = Trim(bpes.ScrnNbr)
        LupdUser = Trim(bpes.UserId)
        If Trim(CrtdProg) = "" Then
            CrtdDateTime = LupdDateTime
            CrtdProg = LupdProg
            CrtdUser = LupdUser
        End If
    End Sub
#End Region

    'PURPOSE: Browse for the Template file.
#Region "BROWSE"
    Private Sub cbBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbBrowse.Click
        Dim NewFilename As String
        Dim BrowseDialog As OpenFileDialog

        ' The OFN structure is filled first and then copied into a managed OpenFileDialog. A
        ' TEMPLTYPE of "DO" selects Word templates (.dot); any other type selects text templates
        ' (.txt).
        With OFN
            .nStructSize = Len(OFN)
            .hWndOwner = Me.Handle.ToInt32

            If bXTEMPL.TEMPLTYPE = "DO" Then
                .sFilter = "Word Templates (*.dot)|*.dot" & vbNullChar
                .sFile = "Untitled.dot" & Space(1024) & Chr(0) & Chr(0)
                .sDefFileExt = "dot" & vbNullChar & vbNullChar
                .sDialogTitle = "Select Document Template"
            Else
                .sFilter = "EMail Templates (*.txt)|*.txt" & vbNullChar
                .sFile = "Untitled.txt" & Space(1024) & Chr(0) & Chr(0)
                .sDefFileExt = "txt" & vbNullChar & vbNullChar
                .sDialogTitle = "Select EMail Template"
            End If


            .nFilterIndex = 2
            .nMaxFile = Len(.sFile)
            .sFileTitle = vbNullChar & Space(512) & Chr(0) & Chr(0)
            .nMaxTitle = Len(OFN.sFileTitle)
            .sInitialDir = ""
            .flags = -1
        End With

        BrowseDialog = New OpenFileDialog
        BrowseDialog.InitialDirectory = OFN.sInitialDir
        BrowseDialog.Filter = OFN.sFilter
        BrowseDialog.FilterIndex = OFN.nFilterIndex
        ' sFile is padded with spaces and null characters, so nulls are removed and the result
        ' trimmed; the dialog then sees only "Untitled.dot" or "Untitled.txt".
        BrowseDialog.FileName = Trim(Replace(OFN.sFile, vbNullChar, ""))
        BrowseDialog.DefaultExt = OFN.sDefFileExt
        BrowseDialog.Title = OFN.sDialogTitle

        If BrowseDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            NewFilename = BrowseDialog.FileName

            bXTEMPL.TEMPLPATH = Trim(NewFilename)
            DispField(cTEMPLPATH)
            ' When TestLevelChg reports 4 for level 0, it is set to 2, so a path chosen in the
            ' dialog changes the header's level status.
            If TestLevelChg(0) = 4 Then
                SetLevelChg(0, 2)
            End If
        Else
            ' On cancel, the path stays unchanged and focus returns to the Browse button.
            ApplSetFocus(cbBrowse)
            Exit Sub
        End If
    End Sub
#End Region
#Region "PVs"
    ''' <summary>
    ''' Only the value "C" clears the grid. MFirst positions on the first line, MDelete is repeated
    ''' until it returns 9, and the emptied grid is then redisplayed.
    ''' </summary>
    Private Sub cbTarget_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cbTarget.ChkEvent
        Dim MLine As Short
        If Trim(ChkStrg) = "C" Then
            If MArrayCnt(MemHandle_Spread1) Then
                serr1 = MFirst(MemHandle_Spread1, MLine)
                Do While serr1 <> 9
                    serr1 = MDelete(MemHandle_Spread1, MLine)
                Loop
                MDisplay(MemHandle_Spread1)
            End If
        End If
    End Sub
    Private Sub cTemplateID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cTemplateID.ChkEvent
        ' A return of 9 means no row matched. The buffer is then reset from nXTEMPL and RetVal 0
        ' accepts the ID, so an unknown ID starts a new template instead of being rejected.
        serr1 = SqlFetch1(CSR_XTEMPL, "select * from xtempl where templid = " & SParm(ChkStrg), bXTEMPL)
        If serr1 = 9 Then
            bXTEMPL.CopyClass(nXTEMPL)
            RetVal = 0
            Exit Sub
        End If
    End Sub
    Private Sub cTEMPLPATH_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cTEMPLPATH.ChkEvent
        Dim Response As Short
        Dim MyVar As String

        ' Dir returns an empty string when no file matches. RetVal is then set to 32000, which
        ' rejects the entry after the message is shown.
        MyVar = Dir(ChkStrg)
        If MyVar = "" Then
            Response = MessBox("You must select an existing file.", vbExclamation, "File Error")
            RetVal = 1 + 31999
        End If
    End Sub
    Private Sub cTEMPLTYPE_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cTEMPLTYPE.ChkEvent
        ' The browse filter depends on the type, so a path picked for the previous type is
        ' cleared.
        bXTEMPL.TEMPLPATH = ""
        DispField(cTEMPLPATH)
    End Sub
#End Region
#Region "OnLoad"
    'OnLoad event executed when the form is loaded
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'instantiate Registration class object and store in a global
        RegObj = New clsSSReg

        ApplInit()

        ' The level numbers given to SetAddr match those given to SqlCursorEx below, pairing each
        ' buffer with its cursor. ScreenInit runs only after both are registered.
        SetAddr(0, "bXTEMPL", bXTEMPL, nXTEMPL)

        SetAddr(1, "bxtempld", bXTEMPLD, nXTEMPLD)

        SqlCursorEx(CSR_XTEMPL, 0, "CSR_xtempl", "xtempl", "xtempl")
        SqlCursorEx(CSR_XTEMPLD, 1, "CSR_XTEMPLD", "xtempld", "xtempld")
        ScreenInit()



        'tests to see if current Module registered.  Display nag screen if not.
        'registration is performed on screen specific level.
        bRegistered = RegObj.IsModuleRegistered(RegObj.GetARPalName)
        ' An unregistered module only shows a message; loading continues.
        If bRegistered = False Then
            RegObj.DisplayNagMsg("AR Collections Manager")
        End If
        ' The handle returned here is shared by the cbTarget clear loop and the level 1 update
        ' loop.
        MemHandle_Spread1 = DetailSetup(CSR_XTEMPLD, spread1, PNULL, bXTEMPLD, PNULL, PNULL, PNULL)
        ' "where 1 = 2" matches no rows, so the cursors are prepared without loading any data.
        sql(CSR_XTEMPL, "select * from xtempl where 1 = 2")
        sql(CSR_XTEMPLD, "select * from xtempld where 1 = 2")

    End Sub
#End Region
#Region "OnUnload"
    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ScreenExit("", "")
    End Sub
#End Region
#Region "OnLineGotFocus"
    Private Sub spread1_LineGotFocus(ByRef MaintFlg As Short, ByRef RetVal As Short) Handles spread1.LineGotFocusEvent
        ' When MaintFlg is 0, the line receives the header's TEMPLID, keeping detail lines keyed
        ' to their template.
        If MaintFlg = 0 Then bXTEMPLD.TEMPLID = bXTEMPL.TEMPLID
    End Sub
#End Region
#Region "OnUpdate"
    Private Sub Update1_UpdateEvent(ByVal Level As Short, ByVal InsertFlg As Short, ByVal LevelsDone As Short, ByVal LevelsLeft As Short, ByRef RetVal As Short) Handles Update1.UpdateEvent
        'Level contains the lowest level whose information has been completely
        'entered by the user
        Dim MLine As Short
        If Level = 0 Then
            With bXTEMPL
                SetTDSFields(.CRTD_DATETIME, .CRTD_PROG, .CRTD_USER, .LUPD_DATETIME, .LUPD_PROG, .LUPD_USER)
            End With
        End If

        If Level = 1 Then
            ' MFirst and MNext load each line into bXTEMPLD, and MUpdate writes the stamped buffer
            ' back to the memory array. The loop ends when 9 is returned, after which the grid is
            ' repositioned on the first line and redisplayed.
            serr1 = MFirst(MemHandle_Spread1, MLine)
            Do While serr1 <> 9
                With bXTEMPLD
                    SetTDSFields(.CRTD_DATETIME, .CRTD_PROG, .CRTD_USER, .LUPD_DATETIME, .LUPD_PROG, .LUPD_USER)
                End With
                MUpdate(MemHandle_Spread1)
                serr1 = MNext(MemHandle_Spread1, MLine)
            Loop
            serr1 = MFirst(MemHandle_Spread1, MLine)
            MDisplay(MemHandle_Spread1)
        End If
    End Sub
#End Region

End Class
