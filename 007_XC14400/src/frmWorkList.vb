''' <summary>
''' A work-list screen that loads collection-note actions into the Spread3 grid using filters held
''' in bUnbound, and lets the user close the selected action or open the selected customer on Form1.
''' Every filter check control writes its value into bUnbound and then reloads through
''' WLLoadGridAndSetMulti. The show-all-users option changes the grid's DBNav query string and shows
''' the assigned-user column. After each load in that mode, it also fills each row's assigned-user
''' text from FetchCustomerAssignmentsForCollectionNotes.
''' </summary>
Friend Class frmWorkList
	Inherits System.Windows.Forms.Form
    Protected m_IsInitializing As Boolean
    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
    End Property
	
	Private Sub cmdCloseAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCloseAction.Click
		' The status update below runs only when the reply to this prompt is Yes.
		VBTools.MessBox("Are you sure you want to complete the selected action for customer - " & Trim(bxcollectornotes2.custid) & "?", 260, "Work List Screen")
		If VBTools.MessResponse() = MsgBoxResult.Yes Then 
			If VBTools.TestLevelChg(1) <> 4 Then
            End If
			' Passes the customer id, note line number and "C" to the stored procedure, then
			' reloads Form1.Spread2 and this list so both show the changed status.
			VBTools.sql(VBTools.c1, "XUpdate_Action_Status" & VBTools.SParm(bxcollectornotes2.custid) & VBTools.SParm(bxcollectornotes2.notelinenbr) & VBTools.SParm("C"))
            VBTools.DetailLoad(Form1.Spread2)
            VBTools.DetailLoad(Spread3)
		End If
	End Sub
	
	Private Sub cmdGetCurrent_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetCurrent.Click
		If Trim(bxcollectornotes2.custid) <> "" Then
			' The extra parentheses pass the custid value by value, so GetCustomer cannot write
			' back into the buffer field.
			Form1.GetCustomer((bxcollectornotes2.custid))
			VBTools.HideForm(Me)
		Else
			VBTools.MessBox("Please select a line.", 0, "Collections Manager")
		End If
	End Sub
	
	Private Sub cmdRefreshWorkList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefreshWorkList.Click
        WLLoadGridAndSetMulti()
	End Sub
	
	Private Sub cWLShowAllOpen_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cWLShowAllOpen.ChkEvent
		bUnbound.ShowAll = Trim(ChkStrg)
        WLLoadGridAndSetMulti()
	End Sub

    Private Sub cWLUserID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cWLUserID.ChkEvent
        ' Unlike the show-all handler above, the user id is stored untrimmed.
        bUnbound.UserId = ChkStrg
        WLLoadGridAndSetMulti()
    End Sub
    ''' <summary>
    ''' The all-users query binds only the ShowAll field, while the per-user query also binds
    ''' UserID, so the user filter is dropped entirely in all-users mode.
    ''' </summary>
    Public Sub SetDBNAV_WorkList(ByVal ShowAllUsers As Boolean)


        If ShowAllUsers = True Then
            Spread3.DBNav = """XWORKLISTfp1_all"", ""bunbound.ShowAll""; 296; 0; 1; 0,  "


        Else

            Spread3.DBNav = """XWORKLISTfp1"", ""bunbound.UserID""; 202; 0; 47; 0, ""bunbound.ShowAll""; 296; 0; 1; 0,  "
        End If
    End Sub
    Private Sub cWLSShowAllUsers_ChkEvent(ByRef ChkStrg As String, ByRef retval As Short) Handles cWLSShowAllUsers.ChkEvent

        ' Only "1" counts as checked; any other string takes the per-user path.
        If ChkStrg = "1" Then
            bUnbound.ShowAllUsersOp = 1
            ' "[All Users]" is display text only, since the all-users DBNav string does not bind
            ' UserID.
            bUnbound.UserId = "[All Users]"
            VBTools.SetProps(Me, cWLUserID, cWLUserID, "Enabled", False)
            VBTools.DispField(cWLUserID)
            SetDBNAV_WorkList(True)
            WLSetGrid_ShowHide_AssignedUser(True)

        Else
            bUnbound.ShowAllUsersOp = 0
            VBTools.SetProps(Me, cWLUserID, cWLUserID, "Enabled", True)
            ' Unchecking restores the logged-in user id from VBTools.bpes before switching back to
            ' the per-user query.
            bUnbound.UserId = VBTools.bpes.UserId
            VBTools.DispField(cWLUserID)
            SetDBNAV_WorkList(False)
            WLSetGrid_ShowHide_AssignedUser(False)
        End If

        WLLoadGridAndSetMulti()
    End Sub
    Sub WLLoadGridAndSetMulti()
        Dim OBJ As New StatusWrapperClass
        OBJ.Start("Stand By")
        VBTools.DetailLoad(Spread3)
        WLShowAssignmentsAsMultIfNeeded()
        OBJ.StopNoPrompt()

    End Sub
    ''' <summary>
    ''' Same as WLLoadGridAndSetMulti but without the assignment pass.
    ''' </summary>
    Sub WLLoadGrid()
        Dim OBJ As New StatusWrapperClass
        OBJ.Start("Stand By")
        VBTools.DetailLoad(Spread3)
        OBJ.StopNoPrompt()

    End Sub
    Sub WLSetGrid_ShowHide_AssignedUser(ByVal SetOn As Boolean)
        If SetOn = True Then  'showallUsers check box
            VBTools.MSetProp(cWLAssignedUser, "Visible", True)
        Else
            VBTools.MSetProp(cWLAssignedUser, "Visible", False)
        End If
    End Sub

    Sub WLShowAssignmentsAsMultIfNeeded()
        ' Only in all-users mode, each row whose grpLastUser is blank gets its user text and count
        ' fetched. The count then overrides the text, and MUpdate writes each change back.
        If bUnbound.ShowAllUsersOp = 1 Then  'showallUsers check box
            Dim GrdLo As New GridLoopControl(MemHandle_Spread3)
            GrdLo.GotoFirst()
            Do Until GrdLo.isLast = True
                If bxWorkListExt.grpLastUser.Trim = "" Then
                    Dim lngOUT As Integer = 0
                    Dim strOut As String = String.Empty
                    FetchCustomerAssignmentsForCollectionNotes(bxcollectornotes2.custid, lngOUT, strOut)
                    bxWorkListExt.grpLastUser = strOut
                    bxWorkListExt.grpCountOfUsers = lngOUT
                    VBTools.MUpdate(MemHandle_Spread3)
                End If
                ' With a fetched count of 3, the fetched name is replaced by "[MULTI]".
                If bxWorkListExt.grpCountOfUsers > 1 Then
                    bxWorkListExt.grpLastUser = "[MULTI]"
                    VBTools.MUpdate(MemHandle_Spread3)
                End If

                If bxWorkListExt.grpCountOfUsers = 0 Then
                    bxWorkListExt.grpLastUser = "[Not Assigned]"
                    VBTools.MUpdate(MemHandle_Spread3)
                End If
                GrdLo.GotoNext()
            Loop
            ' Returns the grid position to its first row after the pass.
            GrdLo.GotoFirstRowNumberAndSet()
        End If
    End Sub
End Class
