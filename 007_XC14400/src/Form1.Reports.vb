' Handles this form's report buttons: a Word dunning letter filled from the current contact and
' balance, an invoice print preview, and a refresh of the two detail grids. The preview looks up
' the batch behind bARDoc. It picks a report from the journal type and, for AR batches, from the
' creating program, then builds a job string for CallApplicWait. For BI batches, the fetches into
' bPJINVHDR and bPJCODE must run before WhereFunction, which reads both buffers. GetReportFormat
' and MakeDate are helpers for those job strings.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System
Imports Solomon
Imports Solomon.Controls
Imports Solomon.Kernel
Imports Solomon.Objectmodel

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' With On Error Resume Next, every failing Word call just falls through to the next line, so
	''' Err is checked only after the template is added and after the bookmark block.
	''' </summary>
	Private Sub cmdLetterOld_Click()
		'This routine generates the Dunning Letter for the current customer code.
		On Error Resume Next
		
		Dim intCustPos As Short
		Dim strCompanyName As String
		Dim fioWord As Object
		Dim bWordNowStarted As Boolean
		Dim strDocument As String
		Dim strWorkGroup As String
		
		' GetObject with no path attaches to a running Word; if none is running, the error is
		' swallowed, fioWord stays Nothing and CreateObject starts a new instance.
		fioWord = GetObject(, "Word.Application")
		If fioWord Is Nothing Then
			fioWord = CreateObject("Word.Application")
		End If
		
		'       If no default path, set path from Word.
		If Trim(bxarcolpalsetup.DefFilePath) = "" Then
			' Takes Word's default path at index 3, which the message below calls the WorkGroup
			' Templates folder.
			strWorkGroup = fioWord.Options.DefaultFilePath(3)
		Else
			strWorkGroup = bxarcolpalsetup.DefFilePath
		End If
		'       It gives program error unless there is a default path
		'       when running 'Dir' command.
		
		strDocument = Dir(Trim(strWorkGroup) & "\GARROBEX Dunning Letter.dot")
		
		' Dir returns an empty string when no file matches, so bWordNowStarted only records
		' whether the template exists; Word is still made visible either way.
		If strDocument = "" Then
			MessBox("The file GARROBEX Dunning Letter.DOT was not found in the default WorkGroup Templates folder " & Trim(strWorkGroup) & ".", MB_OK + MB_ICONEXCLAMATION, "System Message")
			bWordNowStarted = False
		Else
			bWordNowStarted = True
		End If
		
		fioWord.Visible = True
		If bWordNowStarted Then
			' The template is opened from strWorkGroup, where the Dir check above found it.
			Err.Clear()
			' Err was cleared just before this call, so the check below sees only a failure of
			' Add, not one swallowed earlier such as the GetObject miss.
			fioWord.documents.Add(Template:=Trim(strWorkGroup) & "\GARROBEX Dunning Letter.dot", NewTemplate:=False, DocumentType:=0)
			If Err.Number <> 0 Then
				MessBox("The file GARROBEX Dunning Letter.DOT in " & Trim(strWorkGroup) & " could not be opened in Word.", MB_OK + MB_ICONEXCLAMATION, "System Message")
				Exit Sub
			End If
			' A "~" splits the name into two parts that are swapped: "Smith~John" gives position 6
			' and "John Smith", "~Acme" gives "Acme", and a name without "~" is used unchanged.
			intCustPos = InStr(bUnboundContact.Name, "~")
			If intCustPos = 0 Then
				strCompanyName = bUnboundContact.Name
			Else
				If intCustPos = 1 Then 
					strCompanyName = Mid(bUnboundContact.Name, 2)
				Else
					strCompanyName = Trim(Mid(bUnboundContact.Name, intCustPos + 1)) & " " & Trim(VB.Left(bUnboundContact.Name, intCustPos - 1))
				End If
			End If
			
			'       Change bookmark
			With fioWord
				' Each bookmark is selected and the value is inserted after the selection; a
				' missing bookmark raises an error that is swallowed here and reported by the Err
				' check below.
				.activedocument.bookmarks("CoName").Select()
				.Selection.InsertAfter(Text:=Trim(strCompanyName))
				
				.activedocument.bookmarks("Attn").Select()
				.Selection.InsertAfter(Text:=Trim(bUnboundContact.Attn))
				
				.activedocument.bookmarks("Address1").Select()
				.Selection.InsertAfter(Text:=Trim(bUnboundContact.Addr1))
				
				.activedocument.bookmarks("Address2").Select()
				.Selection.InsertAfter(Text:=Trim(bUnboundContact.Addr2))
				
				.activedocument.bookmarks("CityStateZip").Select()
				.Selection.InsertAfter(Text:=Trim(bUnboundContact.City) & ", " & Trim(bUnboundContact.State) & "  " & Trim(bUnboundContact.Zip))
				
				.activedocument.bookmarks("Salutation").Select()
				.Selection.InsertAfter(Text:=Trim(bUnboundContact.Salut))
				
				.activedocument.bookmarks("CBalance").Select()
				.Selection.InsertAfter(Text:=FormatCurrency(bMyar_balances.currbal))
				.Selection.HomeKey()
			End With
			
			' Only the reference is released; Word stays open with the new document for the user.
			fioWord = Nothing
			
			' Err still holds any error raised since the Clear before Add, so a failed bookmark
			' step skips the note below.
			If Err.Number <> 0 Then
				MessBox("The Dunning Letter could not be completed: " & Err.Description, MB_OK + MB_ICONEXCLAMATION, "System Message")
				Exit Sub
			End If
			
			'       COMPLETE THE NOTE TABLE.
			
			Call AddNote("Dunning Letter generated on '" & Today & "' by " & bpes.UserId, "", "", "", "N", "Letter generated", NULLDATE, "C", "0", "0")
			
		End If
	End Sub
	
	Private Sub cmdPrintInvoices_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintInvoices.Click
		PrintInvoices(False, Nothing)
	End Sub
	
	Private Sub cmdPrintPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrintPreview.Click
		'Using form for parameters instead of ActiveReports prompts
		Dim strInv_format As String
		Dim strParms As String
		Dim sJob As String
		Dim strFirstTwo As String
		
		' Only batches from module AR or BI are found; on a miss nothing is previewed.
		serr1 = SqlFetch1(CSR_BATCH, "SELECT * FROM Batch WHERE (Module = 'AR' OR Module = 'BI') AND BatNbr = " & SParm(bARDoc.BatNbr), bBatch)
		
		If serr1 <> FETCH_EOF Then
			'       Send Order Invoices
			If Trim(bBatch.JrnlType) = "OM" Then 
				' Resets the buffer and blanks ShipperID so a failed lookup leaves no shipper from
				' an earlier document.
				bSOShipHeader.CopyClass(nSOShipHeader)
				bSOShipHeader.ShipperID = ""
				
				' The query is a name followed by SParm-formatted company and reference number
				' parameters.
				serr1 = SqlFetch1(CSR_SOSHIPHEADER, "XShipper_RefNbr" & SParm(bARDoc.CpnyID) & SParm(bARDoc.RefNbr_Renamed), bSOShipHeader)
				
				If serr1 <> FETCH_EOF Then
					' Parameters are written as NAME[value] pairs joined with no separator; PTR is
					' passed empty.
					strParms = "CPNYID[" & Trim(bARDoc.CpnyID) & "]"
					strParms = strParms & "SHIPPERID[" & Trim(bSOShipHeader.ShipperID) & "]"
					strParms = strParms & "NO_AUTO_ADVANCE[1]"
					strParms = strParms & "PTR[]"
					
					sJob = "40680/RUN" & PRMSEP
					sJob = sJob & strParms & "/WHERE" & PRMSEP
					sJob = sJob & "40680/FORMAT" & PRMSEP & "/PSCRN"
					
					CallApplicWait("ROI", sJob)
				End If
				'       Brazil Invoices
			ElseIf Trim(bBatch.JrnlType) = "BI" Then 
				' The project invoice header is matched on an invoice number equal to the AR
				' document's reference number.
				serr1 = SqlFetch1(CSR_PJINVHDR, "SELECT * FROM PJInvHdr WHERE Invoice_Num  = " & SParm(bARDoc.RefNbr_Renamed), bPJINVHDR)
				
				If serr1 <> FETCH_EOF Then
					' The format comes from the PJCode row of type INVF whose value equals the
					' billing project's Inv_Format_CD; data1 holds the report name, and BI010 is
					' used when no row matches.
					serr1 = SqlFetch1(c1, "SELECT PJCode.* FROM PJCode, PJBill WHERE PJCode.Code_Value = PJBill.Inv_Format_CD AND PJCode.Code_Type = 'INVF' AND PJBill.Project = " & SParm(bPJINVHDR.project_billwith), bPJCODE)
					
					If serr1 <> FETCH_EOF Then
						strInv_format = Trim(bPJCODE.data1)
					Else
						strInv_format = "BI010"
					End If
					
					Select Case strInv_format
						
						' BI450 selects by project and appnbr through a field formula, while every
						' other format gets the fixed-width parameter string from WhereFunction.
						Case "BI450"
							sJob = strInv_format & "/RUN" & PRMSEP
							sJob = sJob & "{PJBILLCH.project} = " & SParm(bPJINVHDR.project_billwith) & " AND " & "{PJBILLCH.appnbr} = " & SParm(bPJINVHDR.ih_id11) & "/WHERE" & PRMSEP
							sJob = sJob & strInv_format & "/FORMAT" & PRMSEP & "/PSCRN"
							
						Case Else
							sJob = strInv_format & "/RUN" & PRMSEP
							sJob = sJob & WhereFunction("D")
							sJob = sJob & strInv_format & "/FORMAT" & PRMSEP & "/PSCRN"
							
					End Select
					CallApplicWait("ROI", sJob)
				End If
			ElseIf Trim(bBatch.JrnlType) = "AR" Then 
				
				' For AR batches, the first two characters of the creating program choose the
				' invoice report.
				strFirstTwo = VB.Left(bARDoc.Crtd_Prog, 2)
				
				If strFirstTwo = "SS" Then
					
					sJob = "SSR12/RUN" & PRMSEP
					sJob = sJob & "{XsalesordH.ordnbr} =" & SParm(bARDoc.OrdNbr) & "/WHERE" & PRMSEP
					' GetReportFormat may return an empty string, leaving just "/FORMAT" in the
					' job.
					sJob = sJob & GetReportFormat("SSR12") & "/FORMAT" & PRMSEP & "/PSCRN"
					
				ElseIf strFirstTwo = "SN" Then 
					
					sJob = "SN650/RUN" & PRMSEP
					sJob = sJob & "{SMInvoice.RefNbr} =" & SParm(bARDoc.RefNbr_Renamed) & "/WHERE" & PRMSEP
					sJob = sJob & GetReportFormat("SN650") & "/FORMAT" & PRMSEP & "/PSCRN"
					
				ElseIf strFirstTwo = "SD" Then 
					
					sJob = "SD650/RUN" & PRMSEP
					sJob = sJob & "{SMInvoice.RefNbr} =" & SParm(bARDoc.RefNbr_Renamed) & "/WHERE" & PRMSEP
					sJob = sJob & GetReportFormat("SD650") & "/FORMAT" & PRMSEP & "/PSCRN"
					
				Else
					
					' Here PRMSEP is placed at the start of the next line, giving the same string
					' shape as the other branches.
					sJob = "08760/RUN" & PRMSEP
					sJob = sJob & "{ardoc.refnbr} = " & SParm(bARDoc.RefNbr_Renamed) & "/WHERE"
					sJob = sJob & PRMSEP & GetReportFormat("08760") & "/FORMAT" & PRMSEP & "/PSCRN"
				End If
				
				CallApplicWait("ROI", sJob)
			End If
		End If
	End Sub
	''' <summary>
	''' Returns the file name of the RptFormat row with DisplayIndex 0 for the given report number,
	''' or an empty string when there is none.
	''' </summary>
	Private Function GetReportFormat(ByRef strScreenNumber As String) As String
		
		serr1 = SqlFetch1(CSR_ReportFormat, "SELECT Filename FROM RptFormat " & "where reportnbr = " & SParm(strScreenNumber) & " and DisplayIndex = 0", bReportFormat)
		
		If serr1 <> FETCH_EOF Then
			GetReportFormat = bReportFormat.ReportName00
		Else
			GetReportFormat = ""
		End If
		
	End Function
	''' <summary>
	''' Each FixedLengthString pads with spaces or truncates to its size, so every field lands at a
	''' fixed offset: 2+10+1+10+5+1+10, then four spaces, then 2+10+10+10+16, which gives 91
	''' characters before "/WHERE".
	''' </summary>
	Private Function WhereFunction(ByRef strTmpPrinter As String) As String
		
		Dim strPrintStr As New VB6.FixedLengthString(2)
		Dim strInvDate As New VB6.FixedLengthString(10)
		Dim strInvByte As New VB6.FixedLengthString(1)
		Dim strInvNum As New VB6.FixedLengthString(10)
		Dim strInvLine As New VB6.FixedLengthString(5)
		Dim strInvPrint As New VB6.FixedLengthString(1)
		Dim strInvNbr As New VB6.FixedLengthString(10)
		Dim strSpcs2 As New VB6.FixedLengthString(2)
		Dim strInvFmt As New VB6.FixedLengthString(2)
		Dim strStartDate As New VB6.FixedLengthString(10)
		Dim strEndDate As New VB6.FixedLengthString(10)
		Dim strLastDate As New VB6.FixedLengthString(10)
		Dim strProject As New VB6.FixedLengthString(16)
		Dim strBuffer As String
		
		' An empty data2 on the format code falls back to "I0".
		If bPJCODE.data2 = "" Then
			strPrintStr.Value = "I0"
		Else
			strPrintStr.Value = Trim(bPJCODE.data2)
		End If
		
		strInvDate.Value = MakeDate(bPJINVHDR.invoice_date)
		strInvByte.Value = "R"
		strInvNum.Value = Trim(bPJINVHDR.draft_num)
		strInvLine.Value = "00001"
		' Only the first character of strTmpPrinter is kept; the preview passes "D".
		strInvPrint.Value = strTmpPrinter
		strInvNbr.Value = bPJINVHDR.invoice_num
		strSpcs2.Value = ""
		strInvFmt.Value = "B2"
		strStartDate.Value = MakeDate(bPJINVHDR.begin_date)
		strEndDate.Value = MakeDate(bPJINVHDR.end_date)
		strLastDate.Value = MakeDate(bPJINVHDR.last_bill_date)
		strProject.Value = bPJINVHDR.project_billwith
		
		''Insert the date variables and construct the parameters
		
		strBuffer = strPrintStr.Value & strInvDate.Value & strInvByte.Value
		strBuffer = strBuffer & strInvNum.Value & strInvLine.Value & strInvPrint.Value
		strBuffer = strBuffer & strInvNbr.Value & "    "
		strBuffer = strBuffer & strInvFmt.Value & strStartDate.Value & strEndDate.Value
		
		WhereFunction = strBuffer & strLastDate.Value & strProject.Value & "/WHERE"
		WhereFunction = WhereFunction & PRMSEP
		
	End Function
	''' <summary>
	''' Expects DateToStr to give eight characters and reshapes them, e.g. "ABCDEFGH" becomes
	''' "AB/CD/EFGH"; a blank result becomes "00/00/0000", which fills the 10-character date fields
	''' exactly.
	''' </summary>
	Private Function MakeDate(ByRef dteMyDate As Integer) As Object
		Dim sDateString As String
		
		sDateString = DateToStr(dteMyDate)
		
		If Trim(sDateString) = "" Then
			sDateString = "00/00/0000"
		Else
			sDateString = VB.Left(Trim(sDateString), 2) & "/" & Mid(Trim(sDateString), 3, 2) & "/" & VB.Right(Trim(sDateString), 4)
		End If
		
		MakeDate = sDateString
		
	End Function
	
	Private Sub cmdRefreshView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefreshView.Click
		' Clears the note text before DetailLoad reloads both grids, so no note from the old rows
		' is left showing.
		txtCurrentNote2.Text = ""
		DetailLoad(Spread1)
		DetailLoad(Spread2)
		
	End Sub
End Class
