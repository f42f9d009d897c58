' Supports the notes and small-balance write-off parts of the customer form. The cDocField,
' cCompare and cValue filter combos each store their entry in bUnbound and then rerun the view
' refresh. Several buttons load frmEditNote, frmDocGen, frmAddNote or frmWorkList with DispFields
' before showing them. The write-off button drives another application through automation held in
' the form-level field oWriteOff: it fills that screen's filter controls from the current
' document, uses SearchGrid to find and select the matching row, triggers processing, quits the
' application and records a note. Messages from the automated application are answered by
' oWriteoff_Message without prompting the user, and the write-off handler quits and clears
' oWriteOff on its not-found, success and error paths.
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic.VBMath
Imports Microsoft.VisualBasic.Conversion
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.Dynamics.SL.ObjectModel

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents txtNewNote As System.Windows.Forms.TextBox
    Public WithEvents cmdDelNote As System.Windows.Forms.Button
    ''' <summary>
    ''' These filter controls feed bUnbound.DocField, bUnbound.Value and bUnbound.Compare through
    ''' their Chk handlers, each of which reruns cmdRefreshView_Click.
    ''' </summary>
    Public WithEvents cDocField As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cValue As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cCompare As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents cmdRefresh As System.Windows.Forms.Button
    Public WithEvents cSortBy As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents lSortBy As System.Windows.Forms.Label

    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property

    ''------------------------------------------------------------------------------------------------
    Private Sub cCompare_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cCompare.ChkEvent
        '**********************************************************************************
        '  Purpose:  Perform Selection Processing
        '
        '  Inputs:  chkstrg        Contents of Control being edited
        '
        '  Outputs:  RetVal         0 = passed, non-zero = failed validation
        '*********************************************************************************
        bUnbound.Compare = ChkStrg
        ' The view is refreshed on every change, so the grid shows the new comparison without a
        ' separate button press. RetVal is not set here.
        cmdRefreshView_Click(cmdRefreshView, New System.EventArgs())
    End Sub
    ''------------------------------------------------------------------------------------------------
    Private Sub cDocField_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cDocField.ChkEvent
        '**********************************************************************************
        '  Purpose:  Perform Selection Processing
        '
        '  Inputs:  chkstrg        Contents of Control being edited
        '
        '  Outputs:  RetVal         0 = passed, non-zero = failed validation
        '*********************************************************************************
        bUnbound.DocField = ChkStrg
        ' Changing the field clears the stored value and redisplays cValue before refreshing, so a
        ' value typed for the previous field, such as a date for USER7, is not applied to a
        ' numeric field such as USER3.
        bUnbound.Value = ""
        DispField(cValue)
        cmdRefreshView_Click(cmdRefreshView, New System.EventArgs())
    End Sub
    ''------------------------------------------------------------------------------------------------
    Private Sub cmdEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEdit.Click
        ' The edit form's fields are loaded from the current buffers before it is shown.
        DispFields(My.Forms.frmEditNote, PNULL, PNULL)
        DispForm(My.Forms.frmEditNote, True)
    End Sub
    ''------------------------------------------------------------------------------------------------
    Private Sub cmdLetter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLetter.Click
        ' Letter generation needs a customer, checked with the same isCustomerIDValid call used
        ' when adding a note.
        If Not isCustomerIDValid(bCustomer.CustId) Then
            MessBox("You must select a customer first.", vbExclamation + vbOKOnly, "Invalid Customer")
        Else
            ' Copying nUnboundDocGen over bUnboundDocGen replaces any values left from an earlier
            ' letter before the form is loaded and put into WORD mode.
            bUnboundDocGen.CopyClass(nUnboundDocGen)
            DispFields(My.Forms.frmDocGen, PNULL, PNULL)
            My.Forms.frmDocGen.SetMode("WORD")
            DispForm(My.Forms.frmDocGen, True)
        End If
    End Sub
    ''------------------------------------------------------------------------------------------------
    Private Sub cValue_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cValue.ChkEvent
        '**********************************************************************************
        '  Purpose:  Perform Selection Processing
        '
        '  Inputs:  chkstrg        Contents of Control being edited
        '
        '  Outputs:  RetVal         0 = passed, non-zero = failed validation
        '*********************************************************************************
        Select Case Trim(bUnbound.DocField)
            ' USER7 and USER8 are checked as dates and USER3 and USER4 as numbers, while any other
            ' field takes the text unchecked. A bad entry is replaced rather than rejected: typing
            ' abc for USER7 shows the message and filters on 1/1/1900, and for USER3 it filters on
            ' 0.
            Case "USER7", "USER8"
                If Not IsDate(ChkStrg) Then
                    MsgBox("Value must be a valid date!", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Data Error")
                    ChkStrg = "1/1/1900"
                End If
            Case "USER3", "USER4"
                If Not IsNumeric(ChkStrg) Then
                    MsgBox("Value must be a number!", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Data Error")
                    ChkStrg = "0"
                End If
        End Select
        ' ChkStrg is ByRef, so any substituted default is both stored here and handed back to the
        ' caller.
        bUnbound.Value = ChkStrg
        cmdRefreshView_Click(cmdRefreshView, New System.EventArgs())
    End Sub
    ''------------------------------------------------------------------------------------------------
    Private WithEvents oWriteOff As SIVApplication

    ''' <summary>
    ''' Information messages get OK, questions YES and warnings NO, whatever the message number.
    ''' Error and fatal-error types leave MessageResponse as it was passed in.
    ''' </summary>
    Private Sub oWriteoff_Message(ByVal MessageNumber As Integer, ByVal MessageText As String, ByVal MessageType As SWIMAPI.sivMessageType, ByRef MessageResponse As SWIMAPI.sivMessageResponse) Handles oWriteOff.Message
        On Error GoTo Message_err
        Select Case MessageType
            Case 1 'Information 
                MessageResponse = SWIMAPI.sivMessageResponse.OK
            Case 3 'Question 
                Select Case MessageNumber
                    Case Else
                        MessageResponse = SWIMAPI.sivMessageResponse.YES
                End Select
            Case 5 'Warning 
                Select Case MessageNumber
                    Case Else
                        MessageResponse = SWIMAPI.sivMessageResponse.NO
                End Select
            Case 4 'Error 
            Case 6 'Fatal error 
        End Select
Message_end:
        Exit Sub

Message_err:
        ' Error 7554, measured from vbObjectError, is resumed past. Any other error is shown and
        ' the handler exits through Message_end.
        Select Case Err.Number - vbObjectError
            Case 7554 : Resume Next
        End Select
        MsgBox("Unexpected error #" & CStr(Err.Number) & ": " & Err.Description, , "Message Event")
        Resume Message_end
    End Sub

    ''------------------------------------------------------------------------------------------------
    Private Function SearchGrid(ByRef strRefNbr As String, ByRef ApplyAmt As Double) As Boolean
        Dim bFound As Boolean
        Dim bRowExists As Boolean
        Dim strBatNbr As String = ""
        Dim strDocType As String = ""
        Dim ctrlDocNbr As SIVControl

        ctrlDocNbr = oWriteOff.Controls("crefnbr1")
        Dim strLevel As String = ctrlDocNbr.Properties("Level").Value
        ' An empty grid makes bRowExists False, so the loop body never runs and the result is
        ' False.
        bRowExists = (oWriteOff.First(strLevel) = sivRecordFound.sivRecordFound)

        Do Until bFound Or Not bRowExists
            ' This is plain string equality with no trimming of either side.
            bFound = (ctrlDocNbr.Value = strRefNbr)
            ' The current row's values are saved before moving so the next row can be compared
            ' with them.
            strBatNbr = oWriteOff.Controls("safcombo1").Value
            strDocType = oWriteOff.Controls("crefnbr1").Value
            If Not bFound Then
                bRowExists = (oWriteOff.Next(strLevel) = sivRecordFound.sivRecordFound)

                ' If the program loops through all the records and gets duplicates back,
                ' exit with an empty set. 
                If bRowExists And strBatNbr = oWriteOff.Controls("safcombo1").Value And strDocType = oWriteOff.Controls("crefnbr1").Value Then
                    ' For example, if Next reports a record found but the grid still shows the
                    ' same batch and reference, the search ends here as not found.
                    bRowExists = False
                End If
            End If

        Loop

        If bFound Then
            ' This marks the matched document, and the write-off handler sets cbegprocessing only
            ' after this selection succeeds.
            oWriteOff.Controls("ccurrbatchselected").Value = True
        End If

        SearchGrid = bFound

    End Function
    ''------------------------------------------------------------------------------------------------
    Private Sub Button_AddNote_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button_AddNote.Click
        Dim CurDate As Integer

        ' While unregistered, adding stops once MemHandle_Spread2 holds more than 20 entries. At
        ' 21 the message appears and nothing opens, while at 20 the add still proceeds.
        If Not bRegistered Then
            If VBTools.MArrayCnt(Global_Renamed.MemHandle_Spread2) > 20 Then
                MsgBox("A maximum of 20 notes will be allowed until module is registered." & vbCrLf & vbCrLf & _
                       "Please contact Northwind Software Partners at 1 800 555 0100 for assistance.", vbInformation + vbOKOnly, "Trial Version")
                Exit Sub
            End If
        End If

        ' Note text and a valid customer are both required before any database fetch is made.
        If txtNewNote.Text <> "" Then
            If isCustomerIDValid(bCustomer.CustId) Then
                bxaction.CopyClass(nxaction)
                ' The action buffer is reset, then loaded with the default action named by
                ' bxarcolpalsetup.defaddaction. serr1 is not examined here.
                serr1 = SqlFetch1(CSR_XAction, "XAction_All" & SParm(bxarcolpalsetup.defaddaction), bxaction)

                bUnbound.actionid = bxaction.actionid
                bUnbound.actiontype = bxaction.actiontype
                bUnbound.actiondesc = bxaction.actiondesc

                GetSysDate(CurDate)
                ' The next action date is today plus nextcotactnumdays. With 7 days and a current
                ' date of the 1st, it becomes the 8th of the same month.
                DatePlusDays(CurDate, bxaction.nextcotactnumdays, bUnbound.nextactiondte)
                bUnbound.AssociateInv = 0
                bUnbound.CompleteActions = 1

                ' DispFields runs after every bUnbound default above is set, so frmAddNote opens
                ' showing the prepared action, next date and flags.
                DispFields(My.Forms.frmAddNote, PNULL, PNULL)
                DispForm(My.Forms.frmAddNote, True)
            Else
                MessBox("Please select a customer.", 0, "Collections Manager")
            End If
        Else
            MsgBox("Please enter the note text first.", MsgBoxStyle.Information, "Note Missing")
        End If

    End Sub

    ''------------------------------------------------------------------------------------------------
    Private Sub Button_WorkList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button_WorkList.Click
        DispFields(My.Forms.frmWorkList, PNULL, PNULL)
        ' The work list's navigation flag is set to False after its fields are loaded and before
        ' it is displayed.
        My.Forms.frmWorkList.SetDBNAV_WorkList(False)
        DispForm(My.Forms.frmWorkList, True)
    End Sub

    '------------------------------------------------------------------------------------------------
    Private Sub cbWriteOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbWriteOff.Click

        Dim iErrPos As Integer
        Dim iSolErrCode As Integer

        ' The prompt shows the document balance and reference number. Only a response of 6
        ' continues; anything else jumps to NextErr without starting the automated application.
        MessBox("Are you sure you would like to write-off the open balance of $" & Str(sdoARDOC.bARDoc.DocBal) & " for Invoice #" & Trim(sdoARDOC.bARDoc.RefNbr_Renamed) & " ?", 36, "Confirm Write-Off")

        If MessResponse() = 6 Then
            'Start 08.450.00 in Automation Mode
            oWriteOff = StartAppAndAutomate("0845000.exe", iSolerr, iOSErr)

            ' A start failure is reported but execution continues. If oWriteOff is Nothing, the
            ' property access after On Error raises an error that the handler below reports.
            If iSolerr <> 0 Then
                MsgBox("Business Object Automation Error: " & iSolerr & " - " & iOSErr, vbExclamation, "Automation Error")
                If oWriteOff Is Nothing Then
                    MsgBox("Business Object not initialized")
                End If
            End If

            ' From here, any run-time error jumps to Next_Payment_err, which reports it and quits
            ' the automated application if it is still held.
            On Error GoTo Next_Payment_err

            'hide the session control
            oWriteOff.Visible = False

            'Set the document type
            If sdoARDOC.bARDoc.DocType = "CM" Then
                ' Documents of type CM use Small Credit, and every other type uses Small Balance.
                oWriteOff.Controls("cdoctype").Value = "Small Credit"
            Else
                oWriteOff.Controls("cdoctype").Value = "Small Balance"
            End If


            ' The limit is set to this document's own balance. The customer, and the company when
            ' its control is enabled, then narrow the search to this document's owner.
            oWriteOff.Controls("cwriteofflimit").Value = sdoARDOC.bARDoc.DocBal
            'Select the Customer
            oWriteOff.Controls("ccustid01").Value = sdoARDOC.bARDoc.CustId

            'Populate the branch field
            If oWriteOff.Controls("ccpnyid01").Properties("Enabled").Value = True Then
                oWriteOff.Controls("ccpnyid01").Value = sdoARDOC.bARDoc.CpnyID
            End If

            'Click the find button and then the Clear All button
            oWriteOff.Controls("cfinddocument").Value = True
            ' Find fills the grid and Clear All is set after it, so SearchGrid starts from a grid
            ' with no earlier selections before choosing the target.
            oWriteOff.Controls("cclearall").Value = True

            ' If the document is not in the grid, the application is quit without processing and
            ' the user is asked to research the document.
            If Not SearchGrid(sdoARDOC.bARDoc.RefNbr_Renamed, sdoARDOC.bARDoc.DocBal) Then
                MessBox("Document: " & SParm(sdoARDOC.bARDoc.RefNbr_Renamed) & " could not be loaded for writeoff. Please research document type and history.", 48 Or 0, "Write Off Error")
                oWriteOff.Quit()
                oWriteOff = Nothing
            Else
                'Set the process checkbox to yes
                oWriteOff.Controls("cbegprocessing").Value = True

                ' Quit SIV0845.
                oWriteOff.Quit()
                ' The object is quit and cleared before the note is written, so an error in
                ' AddNote leaves nothing for the error block to quit.
                oWriteOff = Nothing

                'Create a note
                AddNote("Writeoff of $" & Str(sdoARDOC.bARDoc.CuryDocBal) & " created on '" & Today().ToString & "' by " & bpes.UserId, sdoARDOC.bARDoc.RefNbr_Renamed, "", "", "N", "WriteOff created.", NULLDATE, "C", "0", "1")


                ' The note records CuryDocBal, the current date and the user, and is tied to the
                ' document's reference number. Spread1 is then reloaded with DetailLoad.
                DetailLoad(Me.Spread1)
            End If
        End If

        ' Normal completion skips the error block and goes straight to the cursor reset.
        GoTo NextErr
Next_Payment_err:

        ' Errors whose description mentions Solomon are measured from vbObjectError. Others use
        ' that offset only when it comes out positive, and otherwise the raw number. For example,
        ' vbObjectError + 7555 gives 7555, which selects the No object handle message.
        If InStr(Err.Description, "Solomon") Then
            iErrPos = Err.Number - vbObjectError
        Else
            If Err.Number - vbObjectError > 0 Then
                iErrPos = Err.Number - vbObjectError
            Else
                iErrPos = Err.Number
            End If
        End If

        Select Case iErrPos
            Case 2048

                ' Val reads the leading number from the description, so a description starting
                ' with 56 resumes at the statement after the failing one. Any other value falls
                ' through to the message.
                iSolErrCode = Val(Err.Description)
                Select Case iSolErrCode
                    Case 56 : Resume Next
                End Select
                MessBox("Unexpected error #" & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 2049
                iSolErrCode = Val(Err.Description)
                MessBox("Unexpected fatal error #" & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 2050
                iSolErrCode = Val(Err.Description)
                MessBox("Unexpected internal object fatal error #" & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 7506
                MessBox("Not logged in,  error #" & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 7516
                MessBox("User has insufficient rights: " & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 7517
                MessBox("User has limited access: " & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 7519
                iSolErrCode = Val(Err.Description)
                MessBox("Unexpected OS error #" & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 7520
                MessBox("Unexpected fatal error during load :" & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 7521
                MessBox("User does not have initialize rights :" & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 7555
                MessBox("No object handle: " & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case 7569
                MessBox("User does not have permissions to 08.450.00 - Small Balance WriteOff: " & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

            Case Else

                MessBox("Unexpected fatal error #" & CStr(iErrPos) & ": " & Err.Description & ". ", 48, "WriteOff Error")

        End Select

        ' This cleanup runs after every reported error, so the automated application is not left
        ' running once the handler finishes.
        If Not oWriteOff Is Nothing Then
            oWriteOff.Quit()
            oWriteOff = Nothing
        End If

' Both the normal path and the error path reach this label, so the cursor is always reset to the
' default.
NextErr:

        'Set the system to normal view
        Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

    End Sub
    ''------------------------------------------------------------------------------------------------
    Private Sub cContactID_0_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cContactID_0.ChkEvent
        ' The entered text is passed to SetContactID, and RetVal is not set here.
        SetContactID(ChkStrg)
    End Sub
    ''------------------------------------------------------------------------------------------------

End Class
