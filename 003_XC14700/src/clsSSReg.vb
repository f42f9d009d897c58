Option Explicit On
Imports Microsoft.Win32
Imports System
Imports Microsoft.Dynamics.SL.Controls
Imports Solomon.Kernel

Namespace XC14700
Friend Class clsSSReg

	Function GetNationalAcctName() As String
		Return "NATACCT"
	End Function


	Function GetAPInquiryName() As String
		Return "APINQ"
	End Function


	Function GetARPalName() As String
		Return "ARPAL"
	End Function

	''' <summary>
	''' Returns True when an xssreg row exists for the module and its key matches. It also returns
	''' True on either of the two demo databases with company 0060. Any runtime error jumps to the
	''' handler and gives False, bypassing the demo override.
	''' </summary>
	Public Function IsModuleRegistered(ByVal sModule As String) As Boolean
		Dim iSSRegCSR As Short
		Dim iRegCSR As Short
		On Error GoTo ErrorHandler
		Dim result As Short
		Dim bIsDemoDB As Boolean

		If (UCase(Trim(bpes.DBName)) = "SLDEMOAPP60" Or UCase(Trim(bpes.DBName)) = "DEMOSOLOMONAPP60") And UCase(Trim(bpes.CpnyID)) = "0060" Then
			bIsDemoDB = True
		Else
			bIsDemoDB = False
		End If

        SqlCursorEx(iSSRegCSR, 16655, "iSSRegCSR", "XSSREG", "XSSREG")
        SqlCursorEx(iRegCSR, -16369, "iRegCSR", "Registration", "Registration")

        ' This fetch must come first because it loads bXSSREG, which RegKeyValid reads. SParm
        ' formats the module name as the query parameter.
        result = SqlFetch1(iSSRegCSR, "select * from xssreg where module = " & SParm(sModule), bXSSREG)

        Select Case result

            ' Status 9 is the kernel's not-found result, meaning no row exists for this module.
            Case 9

                IsModuleRegistered = False

            Case Else
                If RegKeyValid(sModule) Then
                    IsModuleRegistered = True
                Else
                    IsModuleRegistered = False
                End If

        End Select

		If IsModuleRegistered = False Then
			If bIsDemoDB Then
				IsModuleRegistered = True
			End If
		End If

		Exit Function
ErrorHandler: 
		IsModuleRegistered = False
	End Function


	Private Sub GetCust(ByRef strCustomerID As String, ByRef intAuthUsers As Short, ByRef strPlatform As String)
		Dim csr_registration As Short
		On Error GoTo ErrorHandler

		SqlCursorEx(csr_registration, 16399, "csr_registration", "registration", "registration")

		' Each character of the stored ID is located in ReadFrom and replaced by the character at
		' the same position in WriteTo. For a character that is not present, InStr gives 0, Mid
		' then raises an error, and control reaches the handler.
		Dim ReadFrom As String = "[\ObSaTWdXj3k|GD=F>HEJ@IBKL?-;A,/0C:]"
		Dim WriteTo As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
		Dim strSelect As String = "Select * from Registration"
		Dim i As Short
		Dim szTmp, szNewChar, strCustomerKey As String
		Dim result As Short

		result = SqlFetch1(csr_registration, strSelect, bRegistration)
		If result <> 9 Then
			strCustomerKey = Trim(bRegistration.CustomerId)
			strCustomerID = ""

			' The loop runs from the last character down, so the output is also reversed. A key of
			' 3 characters yields 3 characters.
			For i = Len(strCustomerKey) To 1 Step -1
				szTmp = Mid(strCustomerKey, i, 1)
				szNewChar = Mid(WriteTo, InStr(ReadFrom, szTmp), 1)
				strCustomerID = strCustomerID & szNewChar
			Next i

			strPlatform = bRegistration.ProductCode
			intAuthUsers = bRegistration.AuthorizedUsers
		End If

		Exit Sub
ErrorHandler: 
		MsgBox(Err.Description, vbInformation, "Registration Check - GetCust")
	End Sub

	Public Sub DisplayNagMsg(ByRef sModule As String)
		MsgBox("This unlicensed, demonstration version of " & sModule & " has not" & " been registered. Functionality will be limited until it is registered." & vbCrLf & vbCrLf & "Please call Example Software Services, Inc. at 1 800 555 0100 for registration assistance. Thank You.", vbInformation, "Trial Version")
	End Sub

	''' <summary>
	''' Converts each character to its character code, keeping only the last two digits when the
	''' code is over 99, and joins the results. For example, "Az" gives 65 and 22, producing "6522".
	''' </summary>
	Private Function encrypt(ByVal str_Renamed) As String
		Dim strTemp As String = Nothing
		Dim string2 As String
		Dim i As Short

		For i = 1 To Len(str_Renamed)
			string2 = Asc(str_Renamed)
			If CDbl(string2) > 99 Then
				string2 = Right(string2, 2)
			End If
			strTemp = strTemp & string2
			str_Renamed = Right(str_Renamed, Len(str_Renamed) - 1)
		Next 
		Return strTemp
	End Function


	Private Function RegKeyValid(ByVal sModule As String) As Boolean
		Dim sCustID As String, sPlatform As String, sAuthUsers As Short, sSolVersion As String
		Dim sHashStr As String, strKey As String
		sCustID = ""
		sPlatform = ""
		strKey = ""


		Call GetCust(sCustID, sAuthUsers, sPlatform)

		sSolVersion = GetSolVersion()

		' Customer ID, module name and version line are joined with no separators before encoding.
		sHashStr = sCustID & sModule & sSolVersion

		strKey = Trim(encrypt(sHashStr))
		' The key is valid only if the two strings match exactly as text after both are trimmed.
		If Trim(encrypt((sHashStr))) = Trim(bXSSREG.REGKEY) Then
			Return True
		Else
			Return False
		End If
	End Function


	''' <summary>
	''' Returns the first line of solinst.cfg, in the DynamicsSL ParentDirectory, that sorts as text
	''' between "40" and "99", such as "60". A line like "100" fails because "1" sorts before "4".
	''' If no line matches, the last line read is returned.
	''' </summary>
	Private Function GetSolVersion() As String

		Dim E As String = Nothing
		Dim Path As String

		Path = Registry.LocalMachine.OpenSubKey("Software\Microsoft\DynamicsSL").GetValue("ParentDirectory")
		If Right(Path, 1) <> "\" Then Path = Path & "\"
		If Path = "" Then
			'check 64-bit machine
			Path = Registry.LocalMachine.OpenSubKey("Software\Wow6432Node\Microsoft\DynamicsSL").GetValue("ParentDirectory")
			If Right(Path, 1) <> "\" Then Path = Path & "\"
		End If
		' Opens with file number 1, so FileClose must run before that number can be opened again.
		FileOpen(1, Path & "solinst.cfg", OpenMode.Input)

		Do While Not EOF(1)
			E = LineInput(1)
			If E > "40" And E < "99" Then
				Exit Do
			End If
		Loop

		FileClose(1)

		Return E

	End Function

End Class
End Namespace
