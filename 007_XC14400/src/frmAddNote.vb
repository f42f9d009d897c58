' Lets the user pick an action for a new note and save it through AddNote, once for the reference
' number in bUnbound and optionally again for other invoices in the grid. Entering an action runs
' a lookup that fills the action's type, description and next action date into bUnbound and
' redisplays the form. Add reads that shared buffer plus the note text held on Form1, then clears
' the text and hides the dialog.
Option Strict Off
Option Explicit On

Imports Microsoft.Dynamics.SL.Controls
Imports Microsoft.Dynamics.SL.DependencyCheck
Imports Solomon.Kernel

#Region "Imports Statements"
Friend Class frmAddNote
	Inherits System.Windows.Forms.Form


#End Region
#Region "Declarations"

#End Region
#Region "Form Initialize and Dispose, Dependency Checking"

    Protected m_IsInitializing As Boolean
    Public Sub New()
        MyBase.New()
        Me.m_IsInitializing = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.m_IsInitializing = False
    End Sub


#End Region
#Region "Private Sub's and Functions"

    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            Return Me.m_IsInitializing
        End Get
    End Property

    Private Sub cANActionID_Chk(ByRef ChkStrg As String, ByRef RetVal As Short) Handles cANActionID.ChkEvent
        ' Resets bxaction from nxaction before the fetch, so a failed lookup does not leave fields
        ' from an earlier action behind.
        bxaction.CopyClass(nxaction)
        serr1 = SqlFetch1(CSR_XAction, "XAction_Active" & SParm(ChkStrg), bxaction)

        Select Case serr1
            ' Status 9 from the fetch is handled as an action that is missing or not active.
            Case 9
                MessBox("Action: " & SParm(ChkStrg) & " was not found or is not Active. Please select another action.", 48, "Item Not Found")
                RetVal = 32000

            Case Else
                bUnbound.actiontype = bxaction.ActionType
                bUnbound.actiondesc = bxaction.ActionDesc
                Dim sys_date As Integer
                GetSysDate(sys_date)
                ' The next action date is today plus the action's day count; with a count of 7, a
                ' system date of the 10th gives the 17th.
                DatePlusDays(sys_date, bxaction.NextCotActNumDays, bUnbound.nextactiondte)
                DispFields(Me, PNULL, PNULL)
        End Select
    End Sub
    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Dim savecurrrow As Short
        Dim tempcurrrow As Integer
        Dim serr As Integer

        AddNote(Form1.txtNewNote.Text, bUnbound.RefNbr, bUnbound.ContactID, bUnbound.actionid, bUnbound.actiontype, bUnbound.actiondesc, bUnbound.nextactiondte, "O", bUnbound.CompleteActions, bUnbound.AssociateInv)
        ' When AssociateInv is 2, the same note also goes to every other grid row whose invoice is
        ' marked for printing; the current reference is skipped because it was already written
        ' above.
        If bUnbound.AssociateInv = 2 Then
            savecurrrow = MGetRowNum(MemHandle_Spread1)
            serr = MFirst(MemHandle_Spread1, tempcurrrow)
            Do While serr = 0
                If bARDoc.RefNbr_Renamed <> bUnbound.RefNbr And bMyPrintInvoice.PrintInvoice = 1 Then
                    AddNote(Form1.txtNewNote.Text, bARDoc.RefNbr_Renamed, bUnbound.ContactID, bUnbound.actionid, bUnbound.actiontype, bUnbound.actiondesc, bUnbound.nextactiondte, "O", bUnbound.CompleteActions, bUnbound.AssociateInv)
                End If
                serr = MNext(MemHandle_Spread1, tempcurrrow)
            Loop
            ' Restores the row that was current before the walk, because MFirst and MNext move the
            ' grid position.
            MSetRow(MemHandle_Spread1, savecurrrow)
        End If
        Form1.txtNewNote.Text = ""
        HideForm(Me)
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        HideForm(Me)
    End Sub


#End Region

End Class
