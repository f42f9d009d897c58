' Partial WinForms form built on the Dynamics SL controls, holding the designer-declared fields
' plus startup and teardown hooks. The constructor raises m_IsInitializing only for the duration
' of InitializeComponent. When the form is first shown, it may send a window message to its own
' handle, depending on VBTools.IS_AppServer. It then copies Update1's levels into the template
' dialog before localizing it. Dispose releases the designer component container before handing
' off to the base form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Dynamics.SL
Imports System.reflection

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once, on the form's first Shown event, after the constructor has finished. Update1 must
    ''' be assigned by then, because its Levels property is read unconditionally.
    ''' </summary>
    Private Sub Form1_Shown2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' IS_AppServer returns a number rather than a Boolean, so any nonzero result counts as
        ' true. A result of zero skips the message entirely.
        If (VBTools.IS_AppServer() <> 0) Then
            Dim CENTERFORM As Integer = &H9214
            ' Passes the form's own window handle with the message code and two zero arguments, so
            ' it runs only after a handle exists.
            VBTools.SendMessage_to_SWim(Me.Handle, CENTERFORM, 0, 0)
        End If
        'Localize on the PARENT form so the child tabs are available at first show
        DynamicsSLTemplateDialog.Application_Levels = Update1.Levels
        ' Application_Levels is assigned on the line above, so Localize runs only once the dialog
        ' already holds Update1's levels.
        DynamicsSLTemplateDialog.Localize()
    End Sub

    ''' <summary>
    ''' Set to True only while InitializeComponent runs inside the constructor, and False
    ''' afterwards. Handlers can test it to ignore events that fire while controls are being set up.
    ''' It is Protected so derived forms can read it.
    ''' </summary>
    Protected m_IsInitializing As Boolean

#Region "Controls Defined in IN Form"
    Public WithEvents Update1 As Microsoft.Dynamics.SL.Controls.DSLUpdate
#End Region


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Created by a field initializer, so the dialog exists before the constructor body runs and
    ''' well before Form1_Shown2 uses it.
    ''' </summary>
    Public DynamicsSLTemplateDialog As New My.DynamicsSLTemplateForm

    Public Event QuickPrint As QuickPrintEventHandler

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        m_IsInitializing = True
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        m_IsInitializing = False


    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only when Disposing is True. The Nothing check covers a
        ' form that never created a component container.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Reached on both paths, so the base form always releases its own resources even when
        ' Disposing is False.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdEdit As System.Windows.Forms.Button
    Public WithEvents Button_WorkList As System.Windows.Forms.Button
    Public WithEvents cmdLetter As System.Windows.Forms.Button
    Public WithEvents cmdEMail As System.Windows.Forms.Button
    Public WithEvents cmdPrintInvoices As System.Windows.Forms.Button
    Public WithEvents cmdRefreshView As System.Windows.Forms.Button
    Public WithEvents Button_AddNote As System.Windows.Forms.Button
    Public WithEvents txtCurrentNote2 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cProjectID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cbWriteOff As System.Windows.Forms.Button
    Public WithEvents cmdPrintPreview As System.Windows.Forms.Button
    Public WithEvents cOrigDocAmt_2 As Microsoft.Dynamics.SL.Controls.DSLFloat
    Public WithEvents cDocDate_2 As Microsoft.Dynamics.SL.Controls.DSLDate
    Public WithEvents cBatSeq_2 As Microsoft.Dynamics.SL.Controls.DSLInteger
    Friend WithEvents cAgeBal00 As Microsoft.Dynamics.SL.Controls.DSLFloat
    Friend WithEvents cAgeBal01 As Microsoft.Dynamics.SL.Controls.DSLFloat
    Friend WithEvents cAgeBal02 As Microsoft.Dynamics.SL.Controls.DSLFloat
    Friend WithEvents cAgeBal03 As Microsoft.Dynamics.SL.Controls.DSLFloat
    Friend WithEvents cAgeBal04 As Microsoft.Dynamics.SL.Controls.DSLFloat
    Friend WithEvents cAttn As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Friend WithEvents cPhone As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Friend WithEvents cAvgDaysToPay As Microsoft.Dynamics.SL.Controls.DSLFloat
    Friend WithEvents cContactID_0 As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fraGenInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblLastTareDte As System.Windows.Forms.Label
    Friend WithEvents fraQuantities As System.Windows.Forms.GroupBox
    Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents lblLineNbr As System.Windows.Forms.Label
#End Region
    Private RegObj As clsSSReg
    Private bRegistered As Boolean
#Region "Printing Variables"
    Private iSolerr As Short
    Private iOSErr As Integer
#End Region

End Class
