''' <summary>
''' Builds a document from a stored template, either as a Word document with its bookmarks filled in
''' or as an Outlook mail whose body is the template text with ~bookmark~ markers replaced. SetMode
''' picks the path by setting sFormMode, the visible controls and bUnboundDocGen.doctype, while
''' frmDocGen_LoadFormCalled puts sFormMode back to "WORD". cbCreateDoc_Click reads the template row
''' from xtempl and its bookmark rows from xtempld in bookmark order, fills each bookmark with
''' GetDataFieldText, then prints, saves, shows or mails the result and records a note. The print
''' option and save path come from bUnboundDocGen, and cbBrowse_Click and cDocPrintOpt_Chk keep them
''' and the save controls in step.
''' </summary>
Friend Class frmDocGen
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' True only while InitializeComponent runs inside the constructor.
	''' </summary>
	Protected m_IsInitializing As Boolean
	Protected ReadOnly Property IsInitializing() As Boolean
		Get
			Return m_IsInitializing
		End Get
	End Property
	''' <summary>
	''' cbCreateDoc_Click runs the Word path only when this is exactly "WORD"; any other value takes
	''' the mail path.
	''' </summary>
	Private sFormMode As String

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		m_IsInitializing = True
		'This call is required by the Windows Form Designer.
		Call InitializeComponent()
		m_IsInitializing = False
		'Add any initialization after the InitializeComponent() call
	End Sub

	''' <summary>
	''' Reads the file line by line on file number 1 and puts a newline before each line, so lines
	''' "A" and "B" give vbNewLine &amp; "A" &amp; vbNewLine &amp; "B". An empty file returns
	''' Nothing. On an error the files are closed and the message is added to whatever text was
	''' already read, so the caller always gets a string back.
	''' </summary>
	Private Function GetEmailBody(ByRef sPath As String) As String
		On Error GoTo Err_GetEmailBody

		Dim sInLine As String

		GetEmailBody = Nothing
		FileOpen(1, sPath, OpenMode.Input)
		Do While Not EOF(1)             ' Loop until end of file.
			sInLine = LineInput(1) ' Read line into variable.
			GetEmailBody = GetEmailBody & vbNewLine & sInLine
		Loop
		FileClose()
		Exit Function
Err_GetEmailBody:
		FileClose()
		GetEmailBody = GetEmailBody & " Error Processing Template " & Err.Description
	End Function

	''' <summary>
	''' "EMAIL" and "EMAILQQ" both hide the print and save controls and set mail mode, but only
	''' "EMAIL" shows the attach checkbox. Any unknown value is handled the same as "WORD".
	''' </summary>
	Public Sub SetMode(ByRef sMode As String)
		Select Case sMode
			Case "EMAIL"
				VBTools.SetProps(Me, Me.cDocPrintOpt, Me.cDocPrintOpt, "visible", CObj(False))
				VBTools.SetProps(Me, Me.lDocPrintOpt, Me.lDocPrintOpt, "visible", CObj(False))
				VBTools.SetProps(Me, Me.lSaveAs, Me.lSaveAs, "visible", CObj(False))
				VBTools.SetProps(Me, Me.cbBrowse, Me.cbBrowse, "visible", CObj(False))
				VBTools.SetProps(Me, Me.cDocSaveAs, Me.cDocSaveAs, "visible", CObj(False))
				VBTools.SetProps(Me, Me.chkAttach, Me.chkAttach, "visible", CObj(True))
				sFormMode = "EMAIL"
				bUnboundDocGen.doctype = "EM"
			Case "WORD"
				VBTools.SetProps(Me, Me.cDocPrintOpt, Me.cDocPrintOpt, "visible", CObj(True))
				VBTools.SetProps(Me, Me.lDocPrintOpt, Me.lDocPrintOpt, "visible", CObj(True))
				VBTools.SetProps(Me, Me.lSaveAs, Me.lSaveAs, "visible", CObj(True))
				VBTools.SetProps(Me, Me.cbBrowse, Me.cbBrowse, "visible", CObj(True))
				VBTools.SetProps(Me, Me.cDocSaveAs, Me.cDocSaveAs, "visible", CObj(True))
				VBTools.SetProps(Me, Me.chkAttach, Me.chkAttach, "visible", CObj(False))
				sFormMode = "WORD"
				bUnboundDocGen.doctype = "DO"
			Case "EMAILQQ"
				VBTools.SetProps(Me, Me.cDocPrintOpt, Me.cDocPrintOpt, "visible", CObj(False))
				VBTools.SetProps(Me, Me.lDocPrintOpt, Me.lDocPrintOpt, "visible", CObj(False))
				VBTools.SetProps(Me, Me.lSaveAs, Me.lSaveAs, "visible", CObj(False))
				VBTools.SetProps(Me, Me.cbBrowse, Me.cbBrowse, "visible", CObj(False))
				VBTools.SetProps(Me, Me.cDocSaveAs, Me.cDocSaveAs, "visible", CObj(False))
				VBTools.SetProps(Me, Me.chkAttach, Me.chkAttach, "visible", CObj(False))
				sFormMode = "EMAIL"
				bUnboundDocGen.doctype = "EM"
			Case Else
				VBTools.SetProps(Me, Me.cDocPrintOpt, Me.cDocPrintOpt, "visible", CObj(True))
				VBTools.SetProps(Me, Me.lDocPrintOpt, Me.lDocPrintOpt, "visible", CObj(True))
				VBTools.SetProps(Me, Me.lSaveAs, Me.lSaveAs, "visible", CObj(True))
				VBTools.SetProps(Me, Me.cbBrowse, Me.cbBrowse, "visible", CObj(True))
				VBTools.SetProps(Me, Me.cDocSaveAs, Me.cDocSaveAs, "visible", CObj(True))
				VBTools.SetProps(Me, Me.chkAttach, Me.chkAttach, "visible", CObj(False))
				sFormMode = "WORD"
				bUnboundDocGen.doctype = "DO"
		End Select
	End Sub

	''' <summary>
	''' A confirmed path goes into bUnboundDocGen.DocSaveAs and cDocSaveAs is redrawn. On cancel the
	''' stored path is left as it was and focus goes back to the button.
	''' </summary>
	Private Sub cbBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbBrowse.Click
		SaveFileDialog1.Filter = "Word Documents (*.doc)|*.doc"
		SaveFileDialog1.Title = "Save As"
		If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
			bUnboundDocGen.DocSaveAs = Me.SaveFileDialog1.FileName
			VBTools.DispField(Me.cDocSaveAs)
		Else
			VBTools.ApplSetfocus(Me.cbBrowse)
		End If
	End Sub

	Private Sub cbCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbCancel.Click
		VBTools.HideForm(Me)
	End Sub

	Private Sub cbCreateDoc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbCreateDoc.Click
		' Under Resume Next a failed GetObject leaves the variable as Nothing instead of raising,
		' which is what the Nothing checks below rely on.
		On Error Resume Next

		Dim sTemplate As String
		Dim sMailStr As String
		Dim sDataStr As String
		Dim sBookTrim As String
		Dim vMailItm As Object
		Dim vReciepent As Object

		If sFormMode = "WORD" Then
			'set word document object
			Dim oWdApp As Object
			oWdApp = GetObject(vbNullString, "Word.Application")
			' Records whether this call started Word, so the early exits quit only a Word instance
			' created here.
			Dim bWordStartedHere As Boolean = False
			If oWdApp Is Nothing Then
				oWdApp = CreateObject("Word.Application")
				bWordStartedHere = True
			End If

			serr1 = SqlFetch1(CSR_XTEMPL, "select * from xtempl where templid = " & SParm(bUnboundDocGen.DocToGen), bXTEMPL)
			' A status of 9 from the fetch calls is handled as "no row", both here and in the
			' bookmark loops.
			If serr1 <> 9 Then
				'Be sure the document exists
				sTemplate = Trim(bXTEMPL.TEMPLPATH)
				Dim sTest As String
				' Dir returns an empty string when the template path does not exist.
				sTest = Dir(Trim(sTemplate), FileAttribute.Normal)
				If sTest = "" Then
					VBTools.MessBox("The file " & SParm(sTemplate) & " was not found.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "System Message")
					Exit Sub
				End If
				serr2 = SqlFetch1(CSR_XTEMPLD, "select * from xtempld where templid = " & SParm(bUnboundDocGen.DocToGen) & " order by bookmark", bXTEMPLD)
				If serr2 = 9 Then
					' Style 4+48 asks Yes/No with a warning icon, and a response of 7 means No,
					' which stops generation.
					VBTools.MessBox("No bookmarks have been found (XTEMPLD) for this document. Continue Printing?", 4 + 48, "Template Error")
					Dim vChoice As Integer = VBTools.MessResponse()
					If vChoice = 7 Then
						If bWordStartedHere Then oWdApp.Quit()
						Exit Sub
					End If
				End If

				'open document from template
				Err.Clear()
				' Err was cleared just before this call, so under Resume Next the Err.Number test
				' reflects only this Add.
				oWdApp.documents.Add(Template:=sTemplate, NewTemplate:=False, DocumentType:=0)
				If Err.Number <> 0 Then
					MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error")
					If bWordStartedHere Then oWdApp.Quit()
					Exit Sub
				End If
				Dim oChildRange As Microsoft.Office.Interop.Word.Range
				Dim sStr As String

				' From here errors go to TraceError1, which reports the problem and resumes, so
				' one bad bookmark does not stop the rest from being filled.
				On Error GoTo TraceError1
				While serr2 <> 9
					With oWdApp
						' The text is inserted after the bookmark's range, so the bookmark itself
						' stays in the document.
						oChildRange = .activedocument.bookmarks(Trim(bXTEMPLD.BOOKMARK)).range
						sStr = GetDataFieldText(bXTEMPLD.DATAFIELD)
						oChildRange.InsertAfter(Trim(sStr))
						.Selection.HomeKey()
					End With
					serr2 = SFetch1(CSR_XTEMPLD, bXTEMPLD)
				End While
				On Error Resume Next
				' "P" prints and closes without saving. "S" prints, then saves to DocSaveAs before
				' closing. "D" leaves the document open in a visible Word window. Any other value
				' just closes it unsaved.
				Select Case bUnboundDocGen.DocPrintOpt
					Case "P"
						oWdApp.printout()
						oWdApp.activedocument.Close(0)
						If bWordStartedHere Then
							oWdApp.Close()
						End If
					Case "S"
						oWdApp.printout()
						oWdApp.activedocument.saveas(FileName:=Trim(bUnboundDocGen.DocSaveAs))
						oWdApp.activedocument.Close(0)
						If bWordStartedHere Then
							oWdApp.Close()
						End If
					Case "D"
						oWdApp.Visible = True
						oWdApp.SetFocus()
					Case Else
						oWdApp.activedocument.Close(0)
				End Select

				oWdApp = Nothing

				'Insert the note for the letter generated.
				If RTrim(bXTEMPL.TEMPLTARGET) = "%" Then
					sMailStr = SParm(bXTEMPL.TEMPLID) & " Letter generated on '" & Today & "' by " & RTrim(bpes.UserId) & " for Reference Number " & bARDoc.RefNbr_Renamed
				Else
					sMailStr = SParm(bXTEMPL.TEMPLID) & " Letter generated on '" & Today & "' by " & RTrim(bpes.UserId)
				End If
				AddNote(sMailStr, "", "", "", "N", "Letter generated", NULLDATE, "C", "0", "0")

			Else
				VBTools.MessBox("Could not locate template data records (XTEMPL), check database.", 48, "Template Error")
				Exit Sub
			End If
		Else
			Cursor = System.Windows.Forms.Cursors.WaitCursor

			Dim oOutApp As Object
			oOutApp = GetObject(vbNullString, "Outlook.Application")
			' From here on, errors show a message and continue at the next statement, so the mail
			' path goes on after a failure.
			On Error GoTo TraceError
			If oOutApp Is Nothing Then
				oOutApp = CreateObject("Outlook.Application")
				If oOutApp Is Nothing Then
					VBTools.MessBox("Problems occurred creating Outlook Application, please check Outlook installation.", 48, "Automation Error")
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				Else
					Dim oMapiNs As Object
					oMapiNs = oOutApp.GetNamespace("MAPI")

					Dim oFolder As Object
					oFolder = oMapiNs.GetDefaultFolder(6)

					' Waits three seconds after starting a new Outlook instance before using it.
					System.Threading.Thread.Sleep(3000)
				End If
			End If

			serr1 = SqlFetch1(CSR_XTEMPL, "select * from xtempl where templid = " & SParm(bUnboundDocGen.DocToGen), bXTEMPL)
			If serr1 <> 9 Then
				'Be sure the document exists
				sTemplate = Trim(bXTEMPL.TEMPLPATH)
				Dim sTest As String
				sTest = Dir(Trim(sTemplate), FileAttribute.Normal)
				If sTest = "" Then
					VBTools.MessBox("The file " & SParm(sTemplate) & " was not found.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "System Message")
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If

				Dim sToReciepents As String = Trim(bUnboundContact.emailaddr)
				vMailItm = oOutApp.CreateItem(0)
				With vMailItm
					' A recipient is added only when the contact has a non-blank address.
					' Otherwise the mail opens with an empty To line.
					If Trim(sToReciepents) <> "" Then
						vReciepent = .Recipients.Add(sToReciepents)
						vReciepent.Type = 1
					End If
					.Subject = "Payment Collection Inquiry"

					sMailStr = GetEmailBody(bXTEMPL.TEMPLPATH)
					serr2 = SqlFetch1(CSR_XTEMPLD, "select * from xtempld where templid = " & SParm(bUnboundDocGen.DocToGen) & " order by bookmark", bXTEMPLD)
					If serr2 = 9 Then
						VBTools.MessBox("No bookmarks have been found (XTEMPLD) for this document. Continue EMail?", 4 + 48, "Template Error")
						Dim vChoice As Integer = VBTools.MessResponse()
						If vChoice = 7 Then
							Cursor = System.Windows.Forms.Cursors.Default
							Exit Sub
						End If
					End If
					While serr2 <> 9
						sDataStr = Trim(bXTEMPLD.DATAFIELD)
						sDataStr = GetDataFieldText(sDataStr)
						' Markers take the form ~NAME~. For example, bookmark "AMT" with data
						' "100.00" turns every "~AMT~" in the body into "100.00", because Replace
						' changes all occurrences.
						sBookTrim = "~" & Trim(bXTEMPLD.BOOKMARK) & "~"
						sMailStr = Replace(sMailStr, sBookTrim, sDataStr)

						serr2 = SFetch1(CSR_XTEMPLD, bXTEMPLD)
					End While

					.body = sMailStr
					.Importance = 2
					' Attaching invoices is left to Form1.PrintInvoices, which is given the open
					' mail item.
					If bUnboundDocGen.AttachInvcs = "Y" Then
						Form1.PrintInvoices(True, vMailItm)
					End If
					' The mail is only displayed for the user to send. The note below records that
					' it was created, not that it was sent.
					.Display()
				End With
				oOutApp = Nothing
				AddNote("eMail created on '" & Today & "' to '" & sToReciepents & "' by " & bpes.UserId, "", "", "", "N", "eMail created.", NULLDATE, "C", "0", "0")

			End If
			Cursor = System.Windows.Forms.Cursors.Default

		End If
		' The form is hidden only when this point is reached. The early Exit Sub paths leave it
		' open so the user can retry.
		VBTools.HideForm(Me)
		Cursor = System.Windows.Forms.Cursors.Default
		Exit Sub
TraceError:
		MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error")
		Resume Next
TraceError1:
		' Error 5941 is reported as a missing bookmark, naming the bookmark and template. Any
		' other error shows its own description.
		If Err.Number = 5941 Then
			MsgBox("Couldn't locate Bookmark " & SParm(bXTEMPLD.BOOKMARK) & " in Template: " & SParm(bXTEMPL.TEMPLPATH), MsgBoxStyle.Exclamation, "Insert Error")
		Else
			MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error")
		End If
		Resume Next

	End Sub

	''' <summary>
	''' The browse button and save path are enabled only for option "S", the only case where
	''' cbCreateDoc_Click saves the document.
	''' </summary>
	Private Sub cDocPrintOpt_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cDocPrintOpt.ChkEvent
		If Trim(ChkStrg) = "S" Then
			VBTools.SetProps(Me, Me.cbBrowse, Me.cbBrowse, "enabled", CObj(True))
			VBTools.SetProps(Me, Me.cDocSaveAs, Me.cDocSaveAs, "enabled", CObj(True))
		Else
			VBTools.SetProps(Me, Me.cbBrowse, Me.cbBrowse, "enabled", CObj(False))
			VBTools.SetProps(Me, Me.cDocSaveAs, Me.cDocSaveAs, "enabled", CObj(False))
		End If
	End Sub

	''' <summary>
	''' Sets sFormMode to "WORD" whatever an earlier SetMode chose, but leaves control visibility as
	''' it was, then calls CopyClass on bUnboundDocGen with nUnboundDocGen.
	''' </summary>
	Private Sub frmDocGen_LoadFormCalled()
		sFormMode = "WORD"

		bUnboundDocGen.CopyClass(nUnboundDocGen)

	End Sub

	Private Sub frmDocGen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'the form load does not work correctly with styles, so put data initialization logic
		'in form_loadformcalled()
	End Sub
End Class
