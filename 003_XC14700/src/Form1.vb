' Runs the setup screen for a single setup record. Load initialises the application, binds the
' record buffer to its SQL cursor, checks module registration, fetches the record and fills the
' fields and statement labels. Browse stores a chosen folder into that buffer and marks it for
' saving. Shown passes the update levels to the template dialog, and closing hands off to
' ScreenExit.
Option Strict Off
Option Explicit On


Namespace XC14700
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    Public DynamicsSLTemplateDialog As New My.DynamicsSLTemplateForm

    Dim RegObj As clsSSReg
    Dim bRegistered As Boolean

    Private Sub Form1_Shown2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' The message is sent only when IS_AppServer is true, but the template dialog setup below
        ' runs every time the form is shown.
        If (IS_AppServer()) Then
            Dim WM_USER As Integer = 37396
            Dim result As Integer = SendMessage_to_SWim(Me.Handle, WM_USER, 0, 0)
        End If
        DynamicsSLTemplateDialog.Application_Levels = Update1.Levels
        DynamicsSLTemplateDialog.Localize()

    End Sub

    Public Event QuickPrint(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        ' The flag is True while InitializeComponent runs, so IsInitializing lets handlers tell
        ' designer setup apart from user actions.
        m_IsInitializing = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        m_IsInitializing = False
    End Sub

    Protected m_IsInitializing As Boolean
    Protected ReadOnly Property IsInitializing As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property

    Private Sub cmd_browse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_browse.Click

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' This stores the path with exactly one trailing backslash: "C:\Data" becomes
            ' "C:\Data\", and "C:\" stays as it is.
            If Strings.Right(FolderBrowserDialog1.SelectedPath, 1) = "\" Then
                bxarcolpalsetup.DefFilePath = FolderBrowserDialog1.SelectedPath
            Else
                bxarcolpalsetup.DefFilePath = FolderBrowserDialog1.SelectedPath + "\"
            End If

            DispField(cDefFilePath)
            ' The path is set in code, not typed, so the level is marked changed for Save to
            ' write it.
            If TestLevelChg(0) = 4 Then
                SetLevelChg(0, 2)
            End If

        End If

    End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        RegObj = New clsSSReg

        ApplInit()
        SetAddr(0, "bXARCOLPALSETUP", bxarcolpalsetup, nxarcolpalsetup)
        SqlCursorEx(CSR_XARCOLPALSETUP, 0, "CSR_XARCOLPALSETUP", "XARCOLPALSETUP", "XARCOLPALSETUP")
        InitRptFormat()
        ScreenInit()

        bRegistered = RegObj.IsModuleRegistered(RegObj.GetARPalName)
        ' An unregistered module only shows a message, and loading goes on.
        If Not (bRegistered) Then
            RegObj.DisplayNagMsg("AR Collections Manager")
        End If

        ' The fetch uses the cursor and buffer registered above, so those calls must come before
        ' it.
        serr1 = SqlFetch1(CSR_XARCOLPALSETUP, "XARCOLPALSETUP_All", bxarcolpalsetup)

        DisplayStatementInformation()

        DispFields(Me, cDefAddAction, cDefFilePath)

    End Sub

    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ScreenExit("", "")

    End Sub

    Sub DisplayStatementInformation()


        ' Each call makes a new PDFfileCreator and copies its file path and format ID into the two
        ' labels.
        Dim arPDFFile As New PDFfileCreator

        cStatementFileNameLBL.Text = arPDFFile.stmtFileNameAndPath
        cesaSelectedFormatName.Text = arPDFFile.stmtFormatID

    End Sub


End Class
End Namespace
