Imports Solomon.Kernel

Friend Class frmEditNote
	Inherits System.Windows.Forms.Form

    Protected m_IsInitializing As Boolean = True
    Private m_NoteLoaded As Boolean = False
    Protected ReadOnly Property IsInitializing() As Boolean
        Get
            IsInitializing = m_IsInitializing
        End Get
    End Property

    Private Sub cmdCancel_Click()

        HideForm(Me)

    End Sub

    Private Sub cmdCancel_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel_1.Click

        HideForm(Me)

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' The parentheses pass the note text by value, so EditNote cannot write back into the box.
        Global_Renamed.EditNote((txtCurrentNote.Text), bUnbound.RefNbr, bUnbound.ContactID, bUnbound.actionid, bUnbound.actiontype, bUnbound.actiondesc, bUnbound.nextactiondte, "O", bUnbound.CompleteActions, bUnbound.AssociateInv)
        HideForm(Me)

    End Sub

    Private Sub frmEditNote_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the dialog regains focus, so the note is loaded from Form1
        ' only on the first activation after the dialog is shown, keeping any unsaved typing.
        If Not m_NoteLoaded Then
            txtCurrentNote.Text = Form1.txtCurrentNote2.Text
            m_NoteLoaded = True
        End If
    End Sub

    Private Sub frmEditNote_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then m_NoteLoaded = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_IsInitializing = False

    End Sub
End Class
