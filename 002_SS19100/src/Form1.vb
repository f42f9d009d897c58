Imports Solomon.Kernel

Partial Friend Class Form1
    Public DynamicsSLTemplateDialog As New My.DynamicsSLTemplateForm()

    ''' <summary>
    ''' Runs on Shown, which follows Load. Under an application server it first sends the completion
    ''' message with this form's handle. It then sets the title dialog's levels and localizes it.
    ''' </summary>
    Private Sub Form1_Shown2(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        If (VBTools.IS_AppServer() <> 0) Then
            Dim nMsg As Integer = &H9214  ' Tell SWIM we are done
            VBTools.SendMessage_to_SWim(CInt(Me.Handle), nMsg, 0, 0)
        End If
        DynamicsSLTemplateDialog.Application_Levels = Update1.Levels ' Display the dymamic title (with levels as required)
        DynamicsSLTemplateDialog.Localize()
    End Sub

    Public Event QuickPrint(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        m_IsInitializing = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_IsInitializing = False
    End Sub

    Protected m_IsInitializing As Boolean
    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property

    ''' <summary>
    ''' Reads the Registration row and returns the mapped customer ID, product code and
    ''' authorized-user count through the ByRef arguments. When the fetch returns 9, the arguments
    ''' keep the values the caller passed in.
    ''' </summary>
    Private Sub GetCust(ByRef strCustomerID As String, ByRef intAuthUsers As Short, ByRef strPlatform As String)

        Dim CrsrRecord As Short
        Dim strAddressKey, strString1 As String
        Dim strSQL As String
        Dim strChar As String
        Dim intPos As Short
        strAddressKey = "[\ObSaTWdXj3k|GD=F>HEJ@IBKL?-;A,/0C:]"
        Dim strLetterKey As String
        strLetterKey = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"

        VBTools.SqlCursor(CrsrRecord, 16399)
        strSQL = "Select * from Registration"
        VBTools.serr1 = VBTools.SqlFetch1(CrsrRecord, strSQL, bRegistration)
        If VBTools.serr1 <> 9 Then
            strString1 = Trim(bRegistration.CustomerId)
            strCustomerID = ""
            ' Walks the stored ID from its last character to its first, so the result comes out
            ' reversed. Each character's position in strAddressKey picks the character at the same
            ' position in strLetterKey.
            For intPos = Len(strString1) To 1 Step -1
                strChar = Mid(strString1, intPos, 1)
                strCustomerID = strCustomerID & Mid(strLetterKey, InStr(strAddressKey, strChar), 1)
            Next
            strPlatform = bRegistration.ProductCode
            intAuthUsers = bRegistration.AuthorizedUsers
        End If

        ' The cursor is freed whether or not a row was fetched.
        VBTools.SqlFree(CrsrRecord)
    End Sub

    ''' <summary>
    ''' Returns the first line of solinst.cfg that sorts between "40" and "62"; the file is found
    ''' through the DynamicsSL ParentDirectory registry value. If no line qualifies, it returns the
    ''' last line read, or an empty string for an empty file.
    ''' </summary>
    Private Function GetSolVersion() As String
        Dim strParentDir As String
        Dim strVersion As String
        Dim strWork As String

        strWork = ""
        strParentDir = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\DynamicsSL").GetValue("ParentDirectory"))
        ' Adds the trailing backslash so the file name can be appended directly.
        If Microsoft.VisualBasic.Right(strParentDir, 1) <> "\" Then strParentDir = strParentDir & "\"
        strVersion = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\DynamicsSL").GetValue("Version"))

        ' File number 1 is hard-coded, and EOF, LineInput and FileClose must all use the same
        ' number.
        FileOpen(1, strParentDir & "solinst.cfg", OpenMode.Input)

        While Not EOF(1)
            strWork = LineInput(1)
            ' This is a string comparison, not a numeric one: "5.5" passes because "5" lies
            ' between "4" and "6", while "7.0" and "40" itself fail.
            If strWork > "40" And strWork < "62" Then
                Exit While
            End If
            Debug.Print(strWork)
        End While
        FileClose(1)

        GetSolVersion = strWork
    End Function

    ''' <summary>
    ''' Replaces each character with its decimal character code. Codes above 99 keep only their last
    ''' two digits, and any leading zero is lost in the conversion. For example, "Ae" gives 65, then
    ''' 101 becomes "01" and then 1, so the result is "651".
    ''' </summary>
    Private Function encrypt(ByVal str As String) As String

        Dim Ch, s As Integer
        Dim ResultStr As String

        ResultStr = ""
        For s = 1 To Len(str)
            ' Asc reads only the first character. The line further down drops that character, so
            ' the next pass sees the following one.
            Ch = Asc(str)

            If Ch > 99 Then
                Ch = CInt(Microsoft.VisualBasic.Right(CStr(Ch), 2))
            End If

            ResultStr = ResultStr & CStr(Ch)
            str = Microsoft.VisualBasic.Right(str, Len(str) - 1)
        Next s

        encrypt = ResultStr
    End Function

    ''' <summary>
    ''' Concatenates the customer ID, module and version in that order, then converts the result to
    ''' character codes. For example, "1", "A" and "5" give "1A5", whose codes 49, 65 and 53 produce
    ''' "496553".
    ''' </summary>
    Private Function GenKey(ByRef sModule As String, ByRef sCustNum As String, ByRef sSolVersion As String) As String

        Dim sWork As String

        sWork = sCustNum & sModule & sSolVersion

        GenKey = Trim(encrypt(sWork))
    End Function

    ''' <summary>
    ''' ApplInit runs first. The bXSSREG/nXSSREG buffers are registered and the XSSREG cursor is
    ''' opened before ScreenInit. DetailSetup needs CSR_XSSREG and bXSSREG, so it runs last and
    ''' binds grid spread1 to them.
    ''' </summary>
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call VBTools.ApplInit()
        Call VBTools.SetAddr(0, "bxssreg", bXSSREG, nXSSREG)
        Call VBTools.SqlCursorEx(CSR_XSSREG, 16384, "CSR_XSSREG", "XSSREG", "XSSREG")
        Call VBTools.ScreenInit()
        MEMHANDLE_Spread1 = VBTools.DetailSetup(CSR_XSSREG, spread1, VBTools.PNULL, bXSSREG, VBTools.PNULL, VBTools.PNULL, VBTools.PNULL)
    End Sub

    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with the ScreenInit call made in Form1_Load.
        Call VBTools.ScreenExit("", "")
    End Sub

    ''' <summary>
    ''' Checks a grid line by comparing the typed REGKEY with GenKey built from the trimmed module,
    ''' the mapped customer ID and the solinst.cfg version line. A match only shows a confirmation.
    ''' A mismatch shows an error and sets RetVal to 32000 through the ByRef argument.
    ''' </summary>
    Private Sub spread1_LineChk(ByRef Action As Short, ByRef MaintFlg As Short, ByRef RetVal As Short) Handles spread1.LineChkEvent

        Dim strVersion As String
        Dim sCust As String
        Dim intAuthUsers As Short
        Dim strPlatform As String

        sCust = ""
        intAuthUsers = 0
        strPlatform = ""

        ' A blank module skips the whole check and leaves RetVal as received.
        If Trim(bXSSREG.MODULE_Renamed) <> "" Then
            strVersion = GetSolVersion()
            GetCust(sCust, intAuthUsers, strPlatform)
            If Trim(bXSSREG.REGKEY) = GenKey(Trim(bXSSREG.MODULE_Renamed), Trim(sCust), Trim(strVersion)) Then
                Call VBTools.MessBox("Module was successfully registered!", 48, "System Message")
            Else
                Call VBTools.MessBox("Registration key is not valid, contact Alvinix Associates at 555-0100 for assistance.", 48, "System Message")
                RetVal = 32000
            End If
        End If
    End Sub

    Private Sub fraModules_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraModules.Enter

    End Sub

End Class
