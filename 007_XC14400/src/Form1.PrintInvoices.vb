' Prints or exports the customer invoices ticked in the Spread1 grid, and can attach them to an
' e-mail message object. PrintInvoices makes three passes. It first copies ticked rows from the
' grid memory array into a temporary InvcList array, tagging each with a journal type. It then
' fills in shipper IDs for OM entries and drops any that have none. Finally it builds a parameter
' string for each entry, runs the matching report through ROI, adds a note, and attaches the PDF
' when e-mailing. The check-box handlers below store view options in bUnbound and redraw the grid
' through the refresh command.
Imports Solomon.Kernel
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word


Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    Public Delegate Sub QuickPrintEventHandler(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
	
    ''' <summary>
    ''' ToEmail skips the confirmation prompt, sends each report to a temporary PDF and attaches it
    ''' to objMessage. When printing, the reports go out in the same order as the InvcList entries.
    ''' </summary>
    Sub PrintInvoices(ByVal ToEmail As Boolean, ByRef objMessage As Object)

        Dim Response As Short
        Dim InvcList As Short

        Dim Row As Short
        Dim strFileLoc, strCmd, strFileName As String
        Dim strFolder As String
        Dim Path, tmpRelease As String
        Dim tmpBatchSolomonUser, tmpJrnlType, tmpBatNbr As String

        'get the /temp dir
        Path = System.IO.Path.GetTempPath

        ' MessResponse is still read when emailing, but the Or ToEmail test below makes that
        ' answer irrelevant.
        If ToEmail = False Then
            MessBox("Print selected invoices?", vbYesNo + vbDefaultButton2, "Print Order")
        End If
        Response = MessResponse()

        ' 6 is the value returned for Yes in a vbYesNo box, so a No (or the default second button)
        ' ends the routine without printing.
        If Response = 6 Or ToEmail = True Then
            serr1 = MFirst(MemHandle_Spread1, Row)
            ' InvcList is a memory array bound to the bInvoiceList buffer, so each MInsert stores
            ' whatever that buffer holds at that moment. It lives only for this call and is closed
            ' at the end.
            InvcList = MOpen(-1, bInvoiceList, PNULL, PNULL, PNULL)

            Do While serr1 <> 9
                ' Only ticked rows whose document type is not PA are queued. The loop ends when
                ' MNext returns 9.
                If bMyPrintInvoice.PrintInvoice = 1 And bARDoc.DocType <> "PA" Then
                    'check if the batch posts to BI, not to Sales Journal
                    'If yes, set JrnlType to "BI"
                    serr2 = SqlFetch1(CSR_BATCH, "SELECT * FROM Batch WHERE (Module = 'AR' OR Module = 'BI') AND BatNbr = " & _
                                            SParm(bARDoc.BatNbr), bBatch)
                    If serr2 <> 9 Then
                        ' AR batches are split by the first two letters of the creating program.
                        ' For example, Crtd_Prog "SN..." gives journal type SN, "SD..." gives SD,
                        ' and anything else stays AR. Batches of any other journal type keep their
                        ' own type.
                        If Trim(bBatch.JrnlType) = "AR" Then
                            tmpRelease = Microsoft.VisualBasic.Left(bBatch.Crtd_Prog, 2)
                            If tmpRelease = "SN" Then
                                bInvoiceList.JrnlType = "SN"
                            ElseIf tmpRelease = "SD" Then
                                bInvoiceList.JrnlType = "SD"
                            Else
                                bInvoiceList.JrnlType = bBatch.JrnlType
                            End If
                        Else
                            bInvoiceList.JrnlType = bBatch.JrnlType
                        End If

                        bInvoiceList.RefNbr = bARDoc.RefNbr_Renamed
                        bInvoiceList.cpnyid = bARDoc.CpnyID
                        MInsert(InvcList)

                    End If
                End If
                serr1 = MNext(MemHandle_Spread1, Row)
            Loop
            ' The grid is moved back to its first row and redrawn after the walk that moved it.
            serr1 = MFirst(MemHandle_Spread1, Row)
            MDisplay(MemHandle_Spread1)
            '-----------------------------
            'Find Shipper_RefNbr
            serr1 = MFirst(InvcList, Row)
            Do While serr1 <> 9
                ' Only OM entries need a shipper. All other entries are just stepped over.
                If Trim(bInvoiceList.JrnlType) = "OM" Then
                    bSOShipHeader.CopyClass(nSOShipHeader)
                    bSOShipHeader.ShipperID = ""
                    serr2 = SqlFetch1(CSR_SOSHIPHEADER, "XShipper_RefNbr" & SParm(bInvoiceList.cpnyid) & SParm(bInvoiceList.RefNbr), bSOShipHeader)
                    ' An OM invoice with no matching shipper cannot be printed, so it is removed.
                    ' The loop takes MDelete's return as its next status instead of calling MNext.
                    If serr2 = 9 Then
                        serr1 = MDelete(InvcList, Row)
                    Else
                        bInvoiceList.ShipperID = bSOShipHeader.ShipperID 'one Shipper ID per Refnbr
                        MUpdate(InvcList)
                        serr1 = MNext(InvcList, Row)
                    End If
                Else
                    serr1 = MNext(InvcList, Row)
                End If
            Loop


            '-----------------------------
            serr1 = MFirst(InvcList, Row)

            Do While serr1 <> 9
                ' The export name joins company and reference number. For example, company "10"
                ' and RefNbr "000123" give "10000123.pdf" in the temp folder.
                strFileName = Trim(bInvoiceList.cpnyid) & Trim(bInvoiceList.RefNbr) & ".pdf"

                If ToEmail = True Then
                    'check if the file exist in the /temp directory
                    'if it exists, delete it        
                    If System.IO.File.Exists(Path & strFileName) Then
                        ' An older file with the same name is removed first, so the attach step
                        ' below only picks up a file this run produced.
                        System.IO.File.Delete(Path & strFileName)
                    End If
                End If
                If Trim(bInvoiceList.JrnlType) = "OM" Then
                    ' A blank company or shipper skips the report, but the note below is still
                    ' written.
                    If Trim(bInvoiceList.cpnyid) <> "" And Trim(bInvoiceList.ShipperID) <> "" Then
                        strCmd = "CPNYID[" & Trim(bInvoiceList.cpnyid) & "]"
                        strCmd = strCmd & "SHIPPERID[" & Trim(bInvoiceList.ShipperID) & "]"
                        strCmd = strCmd & "NO_AUTO_ADVANCE[1]"
                        strCmd = strCmd & "PTR[]"


                        ' ROI arguments are pieces joined by PRMSEP, each ending in a keyword tag
                        ' (/RUN, /WHERE, /FORMAT). E-mailing appends an export format of 0 and the
                        ' target file with /EXPFILENAME.
                        strFileLoc = "40680" & "/RUN" & PRMSEP
                        strFileLoc = strFileLoc & strCmd & "/WHERE" & PRMSEP
                        strFileLoc = strFileLoc & "40680" & "/FORMAT"
                        If ToEmail = True Then
                            strFileLoc = strFileLoc & PRMSEP & "0/EXPFORMAT" & PRMSEP
                            strFileLoc = strFileLoc & Path & strFileName & "/EXPFILENAME"
                        End If
                        CallApplicWait("ROI", strFileLoc)
                    End If
                ElseIf Trim(bInvoiceList.JrnlType) = "BI" Then
                    serr1 = SqlFetch1(CSR_PJINVHDR, "SELECT * FROM PJInvHdr WHERE Invoice_Num  = " & SParm(bInvoiceList.RefNbr), bPJINVHDR)
                    If serr1 <> 9 Then
                        'Get report format
                        serr1 = SqlFetch1(c1, "SELECT PJCode.* FROM PJCode, PJBill WHERE PJCode.Code_Value = PJBill.Inv_Format_CD AND PJCode.Code_Type = 'INVF' AND PJBill.Project = " & SParm(bPJINVHDR.project_billwith), bPJCODE)
                        ' The report ID comes from data1 of the INVF code that matches the
                        ' bill-with project's invoice format, falling back to BI010 when none is
                        ' found.
                        If serr1 <> 9 Then
                            strFolder = Trim(bPJCODE.data1)
                        Else
                            strFolder = "BI010"
                        End If

                        'exception for Program BI 450
                        'The parameters in the process call are different
                        If strFolder = "BI450" Then
                            ' BI450 filters on project and application number taken from the
                            ' invoice header, while every other BI report takes its filter from
                            ' WhereFunction("P").
                            strFileLoc = strFolder & "/RUN" & PRMSEP
                            strFileLoc = _
                            strFileLoc & "{PJBILLCH.project} = " & SParm(bPJINVHDR.project_billwith) & " AND {PJBILLCH.appnbr} = " & SParm(bPJINVHDR.ih_id11) & _
                                "/WHERE" & PRMSEP
                            strFileLoc = strFileLoc & strFolder & "/FORMAT"
                        Else
                            strFileLoc = strFolder & "/RUN" & PRMSEP
                            strFileLoc = strFileLoc & WhereFunction("P")
                            strFileLoc = strFileLoc & strFolder & "/FORMAT"
                        End If

                        If ToEmail = True Then
                            strFileLoc = strFileLoc & PRMSEP & "0/EXPFORMAT" & PRMSEP
                            strFileLoc = strFileLoc & Path & strFileName & "/EXPFILENAME"
                        End If
                        CallApplicWait("ROI", strFileLoc)
                    End If
                ElseIf Trim(bInvoiceList.JrnlType) = "AR" Then
                    strFileLoc = "08760" & "/RUN" & PRMSEP
                    strFileLoc = strFileLoc & "{ardoc.refnbr} = " & SParm(bInvoiceList.RefNbr) & "/WHERE"
                    ' The format name for AR, SN and SD reports is looked up through
                    ' GetReportFormat with the report ID.
                    strFileLoc = strFileLoc & PRMSEP & GetReportFormat("08760") & "/FORMAT"
                    If ToEmail = True Then
                        strFileLoc = strFileLoc & PRMSEP & "0/EXPFORMAT" & PRMSEP
                        strFileLoc = strFileLoc & Path & strFileName & "/EXPFILENAME"
                    End If
                    CallApplicWait("ROI", strFileLoc)
                ElseIf Trim(bInvoiceList.JrnlType) = "SN" Then
                    strFileLoc = "SN650" & "/RUN" & PRMSEP
                    strFileLoc = strFileLoc & "{SMInvoice.refnbr} = " & SParm(bInvoiceList.RefNbr) & "/WHERE"
                    strFileLoc = strFileLoc & PRMSEP & GetReportFormat("SN650") & "/FORMAT"
                    If ToEmail = True Then
                        strFileLoc = strFileLoc & PRMSEP & "0/EXPFORMAT" & PRMSEP
                        strFileLoc = strFileLoc & Path & strFileName & "/EXPFILENAME"
                    End If
                    CallApplicWait("ROI", strFileLoc)
                ElseIf Trim(bInvoiceList.JrnlType) = "SD" Then
                    strFileLoc = "SD650" & "/RUN" & PRMSEP
                    strFileLoc = strFileLoc & "{SMInvoice.refnbr} = " & SParm(bInvoiceList.RefNbr) & "/WHERE"
                    strFileLoc = strFileLoc & PRMSEP & GetReportFormat("SD650") & "/FORMAT"
                    If ToEmail = True Then
                        strFileLoc = strFileLoc & PRMSEP & "0/EXPFORMAT" & PRMSEP
                        strFileLoc = strFileLoc & Path & strFileName & "/EXPFILENAME"
                    End If
                    CallApplicWait("ROI", strFileLoc)
                End If

                ' A note is added for every remaining list entry, whichever branch ran and whether
                ' or not a report was produced.
                AddNote(bInvoiceList.JrnlType & " Invoice #" & bInvoiceList.RefNbr & " printed on '" & Today & "' by " & bpes.UserId, bInvoiceList.RefNbr, "", "", "N", "Letter generated", NULLDATE, "C", "0", "0")

                If ToEmail = True Then
                    If objMessage Is Nothing Then
                        MsgBox("Could not attach to message Object not created.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error")
                    Else
                        ' The attachment is placed at body length plus one, that is, just after
                        ' the existing body text.
                        Dim BodyLen As String = objMessage.Body.Length
                        Dim colAtt As Object = objMessage.Attachments
                        If ToEmail = True Then
                            ' A report that produced no file is silently left out. An attached
                            ' file is deleted from the temp folder right after it is added.
                            If System.IO.File.Exists(Path & strFileName) Then
                                colAtt.Add(Path & strFileName, , BodyLen + 1, strFileName)
                                System.IO.File.Delete(Path & strFileName)
                            End If
                        End If
                    End If
                End If

                serr1 = MNext(InvcList, Row)
            Loop

            ' The temporary list is closed only on the path where it was opened.
            MClose(InvcList)
        End If

    End Sub
	
	'Emails an invoice
    Private Sub EmailInvoice(ByRef objMsg As Object, ByVal InvcPath As String, ByVal sInvcFile As String)
        ' Attaches InvcPath & sInvcFile after the message body, the same way PrintInvoices does,
        ' but without first checking that the file exists.
        Dim BodyLen As String = objMsg.Body.Length
        Dim colAtt As Object = objMsg.Attachments
        colAtt.Add(InvcPath & sInvcFile, , BodyLen + 1, sInvcFile)
    End Sub

	Private Sub cPrintInvoice_1_ChkEvent(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cPrintInvoice_1.ChkEvent
		' Changing a print tick marks level 2 and the current Spread1 line with status 4.
		SetLevelChg(2,4)
		MSetLineStatus(MemHandle_Spread1, 4)
	End Sub
	
    Private Sub cDocView_1_ChkEvent(ByRef ChkStrg As String, ByRef retval As Short) Handles cDocView_1.ChkEvent
        ' The chosen document option is stored in bUnbound, and then the refresh command is run so
        ' the grid reflects it. The other view check boxes below follow the same pattern.
        bUnbound.DocOpt = ChkStrg
        cmdRefreshView_Click(cmdRefreshView, New System.EventArgs())
    End Sub

    Private Sub cDocView_0_ChkEvent(ByRef ChkStrg As String, ByRef retval As Short) Handles cDocView_0.ChkEvent
        bUnbound.DocOpt = ChkStrg
        cmdRefreshView_Click(cmdRefreshView, New System.EventArgs())
    End Sub
	
    Private Sub cNoteView_1_ChkEvent(ByRef ChkStrg As String, ByRef retval As Short) Handles cNoteView_1.ChkEvent
        ' The note view check boxes share bUnbound.NoteOpt, so the last one changed decides the
        ' option used by the refresh.
        bUnbound.NoteOpt = ChkStrg
        cmdRefreshView_Click(cmdRefreshView, New System.EventArgs())
    End Sub

    Private Sub cNoteView_2_ChkEvent(ByRef ChkStrg As String, ByRef retval As Short) Handles cNoteView_2.ChkEvent
        bUnbound.NoteOpt = ChkStrg
        cmdRefreshView_Click(cmdRefreshView, New System.EventArgs())
    End Sub

    Private Sub cNoteView_0_ChkEvent(ByRef ChkStrg As String, ByRef retval As Short) Handles cNoteView_0.ChkEvent
        bUnbound.NoteOpt = ChkStrg
        cmdRefreshView_Click(cmdRefreshView, New System.EventArgs())
    End Sub

	Private Sub Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' The current note text is cleared before Spread1 is reloaded, so it does not show text
        ' from a row that may no longer be listed.
        txtCurrentNote2.Text = ""
        DetailLoad(Spread1)
	End Sub
	
	Private Sub cDocField_ChkEvent(ByRef ChkStrg As String, ByRef retval As Short) Handles cDocField.ChkEvent
		' Only a PROJECTID field gets a PV lookup on pjproj_scust keyed by bCustomer.CustID. Any
		' other field clears the lookup.
		If Trim(ChkStrg) = "PROJECTID" Then
            cValue.PV = """pjproj_scust"", ""bCustomer.CustID""; 0; 0; 0; 0"
        Else
            cValue.PV = ""
        End If
	End Sub

    Private Sub Frame1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame1.Enter

    End Sub
End Class
