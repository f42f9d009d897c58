<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddNote
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cANNextActionDte As Microsoft.Dynamics.SL.Controls.DSLDate
    Public WithEvents cANAssociateInv_old As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents cANActionID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cANSelRefNbr As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cANActionDesc As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cANCompleteActions As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents Label1345345 As System.Windows.Forms.Label
    Public WithEvents Label23532 As System.Windows.Forms.Label
    Public WithEvents Label13289 As System.Windows.Forms.Label
    Public WithEvents Label14321 As System.Windows.Forms.Label
    Public WithEvents fmeANAddNote As System.Windows.Forms.GroupBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fmeANAddNote = New System.Windows.Forms.GroupBox()
        Me.cANNextActionDte = New Microsoft.Dynamics.SL.Controls.DSLDate()
        Me.cANAssociateInv_old = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cANActionID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cANSelRefNbr = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cANActionDesc = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cANCompleteActions = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.Label1345345 = New System.Windows.Forms.Label()
        Me.Label23532 = New System.Windows.Forms.Label()
        Me.Label13289 = New System.Windows.Forms.Label()
        Me.Label14321 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.cANAssociateInv = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.Label23994 = New System.Windows.Forms.Label()
        Me.fmeANAddNote.SuspendLayout()
        Me.SuspendLayout()
        '
        'fmeANAddNote
        '
        Me.fmeANAddNote.BackColor = System.Drawing.SystemColors.Control
        Me.fmeANAddNote.Controls.Add(Me.Label23994)
        Me.fmeANAddNote.Controls.Add(Me.cANAssociateInv)
        Me.fmeANAddNote.Controls.Add(Me.cANNextActionDte)
        Me.fmeANAddNote.Controls.Add(Me.cANAssociateInv_old)
        Me.fmeANAddNote.Controls.Add(Me.cANActionID)
        Me.fmeANAddNote.Controls.Add(Me.cANSelRefNbr)
        Me.fmeANAddNote.Controls.Add(Me.cANActionDesc)
        Me.fmeANAddNote.Controls.Add(Me.cANCompleteActions)
        Me.fmeANAddNote.Controls.Add(Me.Label1345345)
        Me.fmeANAddNote.Controls.Add(Me.Label23532)
        Me.fmeANAddNote.Controls.Add(Me.Label13289)
        Me.fmeANAddNote.Controls.Add(Me.Label14321)
        Me.fmeANAddNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmeANAddNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fmeANAddNote.Location = New System.Drawing.Point(8, 8)
        Me.fmeANAddNote.Name = "fmeANAddNote"
        Me.fmeANAddNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmeANAddNote.Size = New System.Drawing.Size(313, 169)
        Me.fmeANAddNote.TabIndex = 6
        Me.fmeANAddNote.TabStop = False
        '
        'cANNextActionDte
        '
        Me.cANNextActionDte.FieldName = """bUnbound.NextActionDte""; 196; 3; 4"
        Me.cANNextActionDte.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!)
        Me.cANNextActionDte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cANNextActionDte.Level = ""
        Me.cANNextActionDte.Location = New System.Drawing.Point(128, 123)
        Me.cANNextActionDte.Name = "cANNextActionDte"
        Me.cANNextActionDte.Size = New System.Drawing.Size(81, 18)
        Me.cANNextActionDte.TabIndex = 7
        '
        'cANAssociateInv_old
        '
        Me.cANAssociateInv_old.Default = "0; ""0""; 0; 127; 0"
        Me.cANAssociateInv_old.Enabled = False
        Me.cANAssociateInv_old.FieldName = ""
        Me.SAFHelpProvider.SetHelpNavigator(Me.cANAssociateInv_old, System.Windows.Forms.HelpNavigator.Index)
        Me.cANAssociateInv_old.Level = ""
        Me.cANAssociateInv_old.Location = New System.Drawing.Point(128, -3)
        Me.cANAssociateInv_old.Name = "cANAssociateInv_old"
        Me.SAFHelpProvider.SetShowHelp(Me.cANAssociateInv_old, True)
        Me.cANAssociateInv_old.Size = New System.Drawing.Size(177, 21)
        Me.cANAssociateInv_old.TabIndex = 8
        Me.cANAssociateInv_old.Text = "Associate with Selected Invoice"
        Me.cANAssociateInv_old.Visible = False
        '
        'cANActionID
        '
        Me.cANActionID.Default = ""
        Me.cANActionID.FieldName = """bUnbound.ActionID""; 48; 0; 10"
        Me.cANActionID.Level = ""
        Me.cANActionID.Location = New System.Drawing.Point(128, 24)
        Me.cANActionID.Mask = "UUUUUUUUUU"
        Me.cANActionID.Name = "cANActionID"
        Me.cANActionID.PV = """XAction_Active"","
        Me.cANActionID.Size = New System.Drawing.Size(113, 21)
        Me.cANActionID.TabIndex = 9
        Me.cANActionID.TextLength = 10
        '
        'cANSelRefNbr
        '
        Me.cANSelRefNbr.Default = ""
        Me.cANSelRefNbr.Enabled = False
        Me.cANSelRefNbr.FieldName = """bUnbound.RefNbr""; 6; 0; 10"
        Me.cANSelRefNbr.Level = ""
        Me.cANSelRefNbr.Location = New System.Drawing.Point(128, 72)
        Me.cANSelRefNbr.Mask = "XXXXXXXXXX"
        Me.cANSelRefNbr.Name = "cANSelRefNbr"
        Me.cANSelRefNbr.Size = New System.Drawing.Size(81, 21)
        Me.cANSelRefNbr.TabIndex = 10
        Me.cANSelRefNbr.TextLength = 10
        '
        'cANActionDesc
        '
        Me.cANActionDesc.Default = ""
        Me.cANActionDesc.FieldName = """bUnbound.ActionDesc""; 72; 0; 60"
        Me.cANActionDesc.Level = ""
        Me.cANActionDesc.Location = New System.Drawing.Point(128, 48)
        Me.cANActionDesc.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cANActionDesc.Name = "cANActionDesc"
        Me.cANActionDesc.Size = New System.Drawing.Size(177, 21)
        Me.cANActionDesc.TabIndex = 11
        Me.cANActionDesc.TextLength = 60
        '
        'cANCompleteActions
        '
        Me.cANCompleteActions.Default = "0; ""1""; 0; 127; 0"
        Me.cANCompleteActions.FieldName = """bUnbound.CompleteActions""; 200; 0; 1"
        Me.cANCompleteActions.Level = ""
        Me.cANCompleteActions.Location = New System.Drawing.Point(128, 144)
        Me.cANCompleteActions.Name = "cANCompleteActions"
        Me.cANCompleteActions.Size = New System.Drawing.Size(177, 21)
        Me.cANCompleteActions.TabIndex = 12
        Me.cANCompleteActions.Text = "Complete Open Actions"
        '
        'Label1345345
        '
        Me.Label1345345.BackColor = System.Drawing.SystemColors.Control
        Me.Label1345345.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1345345.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1345345.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1345345.Location = New System.Drawing.Point(16, 24)
        Me.Label1345345.Name = "Label1345345"
        Me.Label1345345.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1345345.Size = New System.Drawing.Size(89, 17)
        Me.Label1345345.TabIndex = 16
        Me.Label1345345.Text = "Action ID:"
        '
        'Label23532
        '
        Me.Label23532.BackColor = System.Drawing.SystemColors.Control
        Me.Label23532.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23532.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23532.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23532.Location = New System.Drawing.Point(16, 123)
        Me.Label23532.Name = "Label23532"
        Me.Label23532.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23532.Size = New System.Drawing.Size(105, 17)
        Me.Label23532.TabIndex = 15
        Me.Label23532.Text = "Next Contact Date:"
        '
        'Label13289
        '
        Me.Label13289.BackColor = System.Drawing.SystemColors.Control
        Me.Label13289.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13289.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13289.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13289.Location = New System.Drawing.Point(16, 72)
        Me.Label13289.Name = "Label13289"
        Me.Label13289.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13289.Size = New System.Drawing.Size(89, 17)
        Me.Label13289.TabIndex = 14
        Me.Label13289.Text = "Selected Invoice:"
        '
        'Label14321
        '
        Me.Label14321.BackColor = System.Drawing.SystemColors.Control
        Me.Label14321.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14321.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14321.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14321.Location = New System.Drawing.Point(16, 48)
        Me.Label14321.Name = "Label14321"
        Me.Label14321.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14321.Size = New System.Drawing.Size(89, 17)
        Me.Label14321.TabIndex = 13
        Me.Label14321.Text = "Action Description:"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(248, 184)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(168, 184)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(73, 25)
        Me.cmdAdd.TabIndex = 0
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'cANAssociateInv
        '
        Me.cANAssociateInv.Default = "0; ""0""; 0; 127; 0"
        Me.cANAssociateInv.FieldName = """bUnbound.AssociateInv""; 192; 0; 1"
        Me.cANAssociateInv.FormattingEnabled = True
        Me.cANAssociateInv.List = "0;Don't Associate,1;With Highlighted Invoice,2;With All Selected Invoices"
        Me.cANAssociateInv.Location = New System.Drawing.Point(128, 97)
        Me.cANAssociateInv.Name = "cANAssociateInv"
        Me.cANAssociateInv.Size = New System.Drawing.Size(173, 21)
        Me.cANAssociateInv.TabIndex = 8
        '
        'Label23994
        '
        Me.Label23994.BackColor = System.Drawing.SystemColors.Control
        Me.Label23994.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23994.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23994.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23994.Location = New System.Drawing.Point(17, 97)
        Me.Label23994.Name = "Label23994"
        Me.Label23994.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23994.Size = New System.Drawing.Size(105, 17)
        Me.Label23994.TabIndex = 18
        Me.Label23994.Text = "Associate Note:"
        '
        'frmAddNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(329, 217)
        Me.Controls.Add(Me.fmeANAddNote)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdAdd)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmAddNote"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Add Note (XC.144.02)"
        Me.fmeANAddNote.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
    Public WithEvents Label23994 As System.Windows.Forms.Label
    Friend WithEvents cANAssociateInv As Microsoft.Dynamics.SL.Controls.DSLCombo
End Class
