Option Strict Off
Option Explicit On

''' <summary>
''' Checks whether an add-on module is licensed. It rebuilds a key from the registration record, the
''' module name and the installed version, compares it with the key stored for that module, and can
''' show a notice for unlicensed use.
''' </summary>
Friend Class clsSSReg

    '*******************************************************
    '*Class Name: clsSSReg
    '*
    '*Class Purpose: Some formerly DI-SSReg functionality revisited, augmented,
    '*               and reimplemented.
    '*
    '*Method List:
    '*
    '*IsModuleRegistered
    '*GetCust
    '*DisplayNagMsg
    '*RegKeyValid
    '*
    '*
    '*GetNationalAcctName
    '*GetAPInquiryName
    '*GetARPalName
    '*
    '*Util Used:
    '*None
    '*
    '*Latest Revision: 04/26/2010 - Modified NatAcct and APInquiry - Need to
    '*                  be triple-dog sure these are "EDITION 1" modules.  
    '*        04/07/2011 - Used ARPAL in Registration tests for AP/AR surcharge
    '*        01/13/2013 - Modified registration test for Solomon, AP, and AR.
    '*        05/26/2013 - Allowed solution databases after 60
    '*        02/04/2014 - Convert to SLKernal and new tools         
    '*        05/07/2014 - Project for version 0.1c
    '*******************************************************

    'Module registration checker begins here

    Function GetNationalAcctName() As String
        ' These three functions return fixed module names that callers can pass to
        ' IsModuleRegistered and DisplayNagMsg.
        Return "NATACCT"
    End Function

    Function GetAPInquiryName() As String
        Return "APINQ"
    End Function

    Function GetARPalName() As String
        Return "ARPAL"
    End Function

    Public Function IsModuleRegistered(ByVal sModule As String) As Boolean
        ' A runtime error here or in the key check it calls jumps to the label below. The function
        ' then returns the value set so far, which is False unless the key test already succeeded.
        On Error GoTo IsModuleRegisteredCheck
        Dim lSQLXSSREG, lReg As Short
        Dim JunkString As String
        Dim bTemp As Boolean

        'Assume ONLY this module is not registered.
        IsModuleRegistered = False
        ' Flags a demo database: the trimmed, upper-cased name must be one of the two listed and
        ' the company ID must be exactly 0060. For example, " sldemoapp60 " with "0060" sets
        ' bTemp.
        If (UCase$(Trim$(bpes.DBName)) = "SLDEMOAPP60" Or UCase$(Trim$(bpes.DBName)) = "DEMOSOLOMONAPP60") And UCase$(Trim$(bpes.CpnyID)) = "0060" Then
            bTemp = True
        Else
            bTemp = False
        End If

        SqlCursorEx(lSQLXSSREG, 16655, "iSSRegCSR", "XSSREG", "XSSREG")
        SqlCursorEx(lReg, -16369, "iRegCSR", "Registration", "Registration")

        JunkString = "select * from xssreg where module = " & SParm(sModule)
        ' Any result other than 9 goes on to the key check, which compares against the bXSSREG row
        ' this fetch fills; 9 falls through to no access.
        If SqlFetch1(lSQLXSSREG, JunkString, bXSSREG) <> 9 Then

            If RegKeyValid(sModule) Then
                IsModuleRegistered = True
            Else
                IsModuleRegistered = False
            End If

        Else

            'No key - >no access.
            IsModuleRegistered = False

        End If
        ' The demo flag overrides only a negative result, so on that database every module reads
        ' as registered. The override is skipped if an error has already jumped to the handler.
        If Not IsModuleRegistered Then
            If bTemp Then
                IsModuleRegistered = True
            End If
        End If

        Exit Function

IsModuleRegisteredCheck:
        Exit Function

    End Function

    ''' <summary>
    ''' Reads the registration row and returns a customer code, the authorized-user count and the
    ''' product code through the ByRef arguments. When the fetch returns 9, the arguments keep the
    ''' values the caller passed.
    ''' </summary>
    Private Sub GetCust(ByRef strCustomerID As String, ByRef intAuthUsers As Short, ByRef strPlatform As String)
        '*Modified 07/04/07 to comment out SimCRC as we end-of-lifed the product.
        On Error GoTo GetRegName
        Dim lReg As Short
        Dim Code1 As String
        Dim MyKeySalt As String
        Dim MyStrlen As Short
        Dim CodeStr, MyString As String

        SqlCursorEx(lReg, 16399, "csr_registration", "registration", "registration")
        If SqlFetch1(lReg, "Select * from Registration", RegistrationDH.bRegistration) <> 9 Then

            MyString = "[\ObSaTWdXj3k|GD=F>HEJ@IBKL?-;A,/0C:]"
            CodeStr = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
            MyKeySalt = Trim$(RegistrationDH.bRegistration.CustomerId)
            strCustomerID = ""
            ' Walks the stored customer ID from its last character to its first. Each character is
            ' replaced with the character that sits at the same position in CodeStr as it does in
            ' MyString, so a three-character ID gives a three-character code in reverse order. A
            ' character absent from MyString makes InStr return 0, and Mid$ with start 0 raises an
            ' error that the handler shows.
            For MyStrlen = Len(MyKeySalt) To 1 Step -1
                Code1 = Mid$(MyKeySalt, MyStrlen, 1)
                strCustomerID = strCustomerID & Mid$(CodeStr, InStr(MyString, Code1), 1)
            Next MyStrlen
            strPlatform = RegistrationDH.bRegistration.ProductCode
            intAuthUsers = RegistrationDH.bRegistration.AuthorizedUsers
        End If
        Exit Sub

GetRegName:
        MsgBox(Err.Description, MsgBoxStyle.Information, "Registration Check - GetCust")
        Exit Sub

    End Sub

    Sub DisplayNagMsg(ByRef sModule As String)
        '*Shows nag screen.

        MsgBox("This unlicensed, demonstration version of " & sModule & " has not been registered. Functionality will be limited until it is registered." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Please call Example Software Group at 1 800 555 0100 for registration assistance. Thank You.", MsgBoxStyle.Information, "Trial Version")
    End Sub

    ''' <summary>
    ''' Turns each character into its Asc code as decimal text and keeps only the last two digits of
    ''' codes above 99. For example, "Ab" gives 65 then 98, so "6598", while "e" (101) gives "01".
    ''' </summary>
    Private Function encrypt(ByVal str_Renamed As Object) As String
        Dim aVal As String
        Dim strEncr As String
        Dim StrLen, Val_Renamed As Short

        StrLen = Len(str_Renamed)
        For Val_Renamed = 1 To StrLen Step 1
            aVal = Asc(str_Renamed)
            If aVal > 99 Then
                aVal = Right(aVal, 2)
            End If
            strEncr = strEncr & aVal
            str_Renamed = Right(str_Renamed, Len(str_Renamed) - 1)
        Next
        encrypt = strEncr
    End Function

    ''' <summary>
    ''' Joins the decoded customer code, the module name and the version line, encodes the result,
    ''' and compares it, trimmed, with the REGKEY already fetched into bXSSREG.
    ''' </summary>
    Private Function RegKeyValid(ByVal sModule As String) As Boolean
        Dim Keyin As String
        Dim Buyer As String
        Dim Sol_Version As Short
        Dim chkKEY As String
        Dim tmpKeyString As String

        Buyer = ""
        tmpKeyString = ""
        Keyin = ""

        '*Modified 07/04/07 to delete SimCRC as we end-of-lifed the product.
        '*Get customer prefix
        GetCust(Buyer, Sol_Version, tmpKeyString)

        '*Get Solomon version
        Keyin = Buyer & sModule & GetSolVersion()
        chkKEY = Trim(encrypt(Keyin))
        If Trim(encrypt(Keyin)) = Trim(bXSSREG.REGKEY) Then
            RegKeyValid = True
        Else
            RegKeyValid = False
        End If

    End Function

    ''' <summary>
    ''' Reads the install directory from a LocalMachine registry value, trying the Wow6432Node path
    ''' when the first value is empty. It then scans solinst.cfg in that directory line by line.
    ''' </summary>
    Private Function GetSolVersion() As String
        Dim DataLine As String
        Dim Sol_INST_Dir As String

        Sol_INST_Dir = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\DynamicsSL").GetValue("ParentDirectory"))

        If Right(Sol_INST_Dir, 1) <> "\" Then
            Sol_INST_Dir = Sol_INST_Dir & "\"
        End If
        ' An empty value becomes just a backslash after the step above, and that is the signal to
        ' try the second registry path.
        If Sol_INST_Dir = "\" Then
            'Check 64 bit registry
            Sol_INST_Dir = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Wow6432Node\Microsoft\DynamicsSL").GetValue("ParentDirectory"))
            If Right(Sol_INST_Dir, 1) <> "\" Then
                Sol_INST_Dir = Sol_INST_Dir & "\"
            End If
        End If


        FileOpen(1, Sol_INST_Dir & "solinst.cfg", OpenMode.Input)
        Do While Not EOF(1)
            DataLine = LineInput(1)
            ' Stops at the first line that sorts as text between "40" and "99", such as "60" or
            ' "6.0"; "100" sorts before "40" and is passed over. If no line matches, the last line
            ' read is returned.
            If DataLine > "40" And DataLine < "99" Then
                Exit Do
            End If
            Debug.Print(DataLine)
        Loop

        FileClose(1)
        GetSolVersion = DataLine
    End Function

End Class
