''' <summary>
''' Decides whether a module is registered by finding its XSSREG row and comparing the stored key
''' with one built from the registration record and the installed version line, with an override for
''' two demo databases. IsModuleRegistered first fills the shared bXSSREG record, then calls
''' RegKeyValid, which reads that record and calls GetCust and GetSolVersion to assemble and encode
''' the expected key.
''' </summary>
Friend Class clsSSReg
    Public Function GetNationalAcctName() As String
        Return "NATACCT"
    End Function

    Public Function GetAPInquiryName() As String
        Return "APINQ"
    End Function

    Public Function GetARPalName() As String
        Return "ARPAL"
    End Function

    Public Function IsModuleRegistered(ByVal sModule As String) As Boolean
        On Error GoTo Err_IsModuleRegistered
        Dim rsXXSREG As Int16
        Dim rsXRegistration As Int16
        Dim sCmd As String
        Dim R As Int16
        Dim bRegistered As Boolean
        Dim bDemo0SolCpny As Boolean

        ' The demo flag is set only when the trimmed, upper-cased database name is one of the two
        ' listed demo names and the company ID is 0060. Any other combination leaves it False.
        If (UCase(Trim(bpes.DBName)) = "SLDEMOAPP60" Or UCase(Trim(bpes.DBName)) = "DEMOSOLOMONAPP60") And UCase(Trim(bpes.CpnyID)) = "0060" Then
            bDemo0SolCpny = True
        Else
            bDemo0SolCpny = False
        End If

        ' open cursors to XSSREG and Registration tables
        SqlCursorEx(rsXXSREG, 16655, "iSSRegCSR", "XSSREG", "XSSREG")
        SqlCursorEx(rsXRegistration, -16369, "iRegCSR", "Registration", "Registration")

        ' Look for module entry
        sCmd = "select * from xssreg where module = " & SParm(sModule)
        ' SqlFetch1 loads the matching row into the shared bXSSREG, which RegKeyValid reads next.
        ' The fetch must come before the key check, or the comparison would use whatever that
        ' record held earlier.
        R = SqlFetch1(rsXXSREG, sCmd, bXSSREG)

        ' A return of 9 is treated as no row, so the module counts as unregistered without any key
        ' check. Every other return value goes on to the key comparison.
        Select Case R
            Case 9
                bRegistered = False
            Case Else
                ' see if user key is valid 
                If RegKeyValid(sModule) Then
                    bRegistered = True
                Else
                    bRegistered = False
                End If
        End Select

        'Demo rules
        If bRegistered = False Then
            If bDemo0SolCpny Then
                bRegistered = True
            End If
        End If

        IsModuleRegistered = bRegistered
        Exit Function
' Runtime errors from the lookups, or from the registry and file reads in GetSolVersion that
' propagate up through RegKeyValid, land here and report the module as unregistered.
Err_IsModuleRegistered:
        IsModuleRegistered = False
    End Function

    Private Sub GetCust(ByRef strCustomerID As String, ByRef intAuthUsers As Int16, ByRef strPlatform As String)

        On Error GoTo Cleanup

        ' OPEN CURSORS
        Dim rsAccess_Registration As Int16
        SqlCursorEx(rsAccess_Registration, 16399, "csr_registration", "registration", "registration")

        Dim Codes1 As String
        Dim Codes2 As String
        Dim Temp As String
        Dim Char_Renamed As String

        'TranslateCustomerCode ENCODE
        Codes1 = "[\ObSaTWdXj3k|GD=F>HEJ@IBKL?-;A,/0C:]"
        ' Each character of the stored customer ID is found by its position in Codes1 and replaced
        ' by the character at the same position in Codes2. The two strings must therefore stay the
        ' same length and in matching order.
        Codes2 = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"

        Dim sCmd As String
        Dim R As Int16
        sCmd = "Select * from Registration"
        R = SqlFetch1(rsAccess_Registration, sCmd, RegistrationDH.bRegistration)
        If Not R = 9 Then

            Temp = Trim(RegistrationDH.bRegistration.CustomerId)

            strCustomerID = ""

            Dim i As Int16
            ' The loop runs from the last character to the first, so the translated ID comes out
            ' reversed. For a three-character stored ID, the third character is translated first.
            For i = Len(Temp) To 1 Step -1
                Char_Renamed = Mid(Temp, i, 1)
                strCustomerID = strCustomerID & Mid(Codes2, InStr(Codes1, Char_Renamed), 1)
            Next i

            strPlatform = RegistrationDH.bRegistration.ProductCode
            intAuthUsers = RegistrationDH.bRegistration.AuthorizedUsers

        End If
        Exit Sub
Cleanup:
        ' After the message box the Sub returns normally, so RegKeyValid carries on with whatever
        ' the ByRef outputs held, such as the empty customer ID it passed in.
        MsgBox(Err.Description, MsgBoxStyle.Information, "Registration Check - GetCust")
    End Sub

    ' Displays standard nag message.
    Public Sub DisplayNagMsg(ByRef sModule As String)

        MsgBox("This unlicensed, demonstration version of " & sModule & " has not been registered. Functionality will be limited until it is registered." & vbCrLf & vbCrLf & "Please call Example Software Partners, Inc. at 1 800 555 0100 for registration assistance. Thank You.", MsgBoxStyle.Information, "Trial Version")
    End Sub

    ''' <summary>
    ''' Builds a digit string from character codes, taking the first character on each pass and then
    ''' dropping it from the front. Codes of 100 or more keep only their last two digits, so A (65)
    ''' gives 65 and x (120) gives 20, and Ax encodes to 6520.
    ''' </summary>
    Private Function encrypt(ByVal str_Renamed) As String 'Slight code change to work in .net 
        Dim tmpstr As String = Nothing
        Dim ptr As Short
        Dim cval As String
        For ptr = 1 To Len(str_Renamed)
            cval = Asc(str_Renamed)
            If cval > 99 Then cval = Right(cval, 2)
            'want only 2 characters
            tmpstr = tmpstr & cval
            str_Renamed = Right(str_Renamed, Len(str_Renamed) - 1)
        Next ptr
        encrypt = tmpstr
    End Function

    Private Function RegKeyValid(ByVal sModule As String) As Boolean
        Dim cKey As String
        Dim strSSCustomerID As String = ""
        Dim intSSAuthUsers As Int16
        Dim strSSPlatform As String = ""
        Dim PgmVersion As String
        Dim sTestKey As String = ""

        Call GetCust(strSSCustomerID, intSSAuthUsers, strSSPlatform)

        PgmVersion = GetSolVersion()

        ' The key joins the translated customer ID, the module code and the version line in that
        ' order. A different version line produces a different expected key.
        cKey = strSSCustomerID & sModule & PgmVersion

        sTestKey = Trim(encrypt(cKey)) 'encrypt the key
        'see if we have a user key ok 
        If Trim(encrypt(cKey)) = Trim(bXSSREG.REGKEY) Then
            RegKeyValid = True
        Else
            RegKeyValid = False
        End If
    End Function

    Private Function GetSolVersion() As String

        ' PURPOSE: To read version of Dynamics from the solinst.cfg file
        'pass back the compile version number for module checking so we
        'won't need to recertify every release

        Dim cfgreg As String = Nothing ' PURPOSE: to store current solomon version number
        Dim strReturn As String
        Dim mypath As String 'Where the solinst.cfg file is

        ' When ParentDirectory is absent, GetValue yields Nothing, and appending the backslash
        ' turns that into a lone \. That lone backslash is the signal for the fallback below to
        ' read the 32-bit registry view.
        mypath =
            Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\DynamicsSL").GetValue(
                "ParentDirectory")

        If Right(mypath, 1) <> "\" Then
            mypath = mypath & "\"
        End If

        If mypath = "\" Then
            mypath =
                Microsoft.Win32.Registry.LocalMachine.OpenSubKey(
                    "Software\Wow6432Node\Microsoft\DynamicsSL").GetValue("ParentDirectory")

            If Right(mypath, 1) <> "\" Then
                mypath = mypath & "\"
            End If
        End If

        FileOpen(1, mypath & "solinst.cfg", OpenMode.Input)
        Do While Not EOF(1)
            cfgreg = LineInput(1)
            ' This is a string comparison, so a line such as 6.0 passes because it sorts after 40
            ' and before 99. The loop stops at the first such line, and if none matches, cfgreg
            ' keeps the last line read.
            If cfgreg > "40" And cfgreg < "99" Then Exit Do
        Loop
        FileClose(1)

        strReturn = cfgreg
        GetSolVersion = strReturn
    End Function

End Class
