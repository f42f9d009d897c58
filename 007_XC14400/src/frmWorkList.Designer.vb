<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorkList
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		m_IsInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		m_IsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdRefreshWorkList As System.Windows.Forms.Button
    Public WithEvents cWLActionDesc As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cWLNEXTACTIONDTE As Microsoft.Dynamics.SL.Controls.DSLDate
    Public WithEvents cWLActionID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cWLCustomer As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents Spread3 As Microsoft.Dynamics.SL.Controls.DSLGrid
    Public WithEvents Label6423534 As System.Windows.Forms.Label
	Public WithEvents Label545634 As System.Windows.Forms.Label
	Public WithEvents Label34545 As System.Windows.Forms.Label
	Public WithEvents Label24556 As System.Windows.Forms.Label
	Public WithEvents fmeWLWorkList As System.Windows.Forms.GroupBox
    Public WithEvents cWLUserID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
	Public WithEvents cmdCloseAction As System.Windows.Forms.Button
	Public WithEvents cmdGetCurrent As System.Windows.Forms.Button
	Public WithEvents cWLShowAllOpen As Microsoft.Dynamics.SL.Controls.DSLCheck
	Public WithEvents WLLabel1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWorkList))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdRefreshWorkList = New System.Windows.Forms.Button
        Me.fmeWLWorkList = New System.Windows.Forms.GroupBox
        Me.cWLAssignedUser = New Microsoft.Dynamics.SL.Controls.DSLMaskedText
        Me.cwlAssUsrID_LBL = New System.Windows.Forms.Label
        Me.cWLActionDesc = New Microsoft.Dynamics.SL.Controls.DSLMaskedText
        Me.cWLNEXTACTIONDTE = New Microsoft.Dynamics.SL.Controls.DSLDate
        Me.cWLActionID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText
        Me.cWLCustomer = New Microsoft.Dynamics.SL.Controls.DSLMaskedText
        Me.Spread3 = New Microsoft.Dynamics.SL.Controls.DSLGrid
        Me.Label6423534 = New System.Windows.Forms.Label
        Me.Label545634 = New System.Windows.Forms.Label
        Me.Label34545 = New System.Windows.Forms.Label
        Me.Label24556 = New System.Windows.Forms.Label
        Me.cWLUserID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText
        Me.cmdCloseAction = New System.Windows.Forms.Button
        Me.cmdGetCurrent = New System.Windows.Forms.Button
        Me.cWLShowAllOpen = New Microsoft.Dynamics.SL.Controls.DSLCheck
        Me.WLLabel1 = New System.Windows.Forms.Label
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider
        Me.cWLSShowAllUsers = New Microsoft.Dynamics.SL.Controls.DSLCheck
        Me.fmeWLWorkList.SuspendLayout()
        CType(Me.Spread3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdRefreshWorkList
        '
        Me.cmdRefreshWorkList.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRefreshWorkList.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRefreshWorkList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefreshWorkList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRefreshWorkList.Location = New System.Drawing.Point(266, 371)
        Me.cmdRefreshWorkList.Name = "cmdRefreshWorkList"
        Me.cmdRefreshWorkList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRefreshWorkList.Size = New System.Drawing.Size(121, 25)
        Me.cmdRefreshWorkList.TabIndex = 19
        Me.cmdRefreshWorkList.Text = "Refresh List"
        Me.cmdRefreshWorkList.UseVisualStyleBackColor = False
        '
        'fmeWLWorkList
        '
        Me.fmeWLWorkList.BackColor = System.Drawing.SystemColors.Control
        Me.fmeWLWorkList.Controls.Add(Me.cWLAssignedUser)
        Me.fmeWLWorkList.Controls.Add(Me.cwlAssUsrID_LBL)
        Me.fmeWLWorkList.Controls.Add(Me.cWLActionDesc)
        Me.fmeWLWorkList.Controls.Add(Me.cWLNEXTACTIONDTE)
        Me.fmeWLWorkList.Controls.Add(Me.cWLActionID)
        Me.fmeWLWorkList.Controls.Add(Me.cWLCustomer)
        Me.fmeWLWorkList.Controls.Add(Me.Spread3)
        Me.fmeWLWorkList.Controls.Add(Me.Label6423534)
        Me.fmeWLWorkList.Controls.Add(Me.Label545634)
        Me.fmeWLWorkList.Controls.Add(Me.Label34545)
        Me.fmeWLWorkList.Controls.Add(Me.Label24556)
        Me.fmeWLWorkList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmeWLWorkList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fmeWLWorkList.Location = New System.Drawing.Point(8, 66)
        Me.fmeWLWorkList.Name = "fmeWLWorkList"
        Me.fmeWLWorkList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmeWLWorkList.Size = New System.Drawing.Size(879, 299)
        Me.fmeWLWorkList.TabIndex = 7
        Me.fmeWLWorkList.TabStop = False
        '
        'cWLAssignedUser
        '
        Me.cWLAssignedUser.Default = ""
        Me.cWLAssignedUser.Enabled = False
        Me.cWLAssignedUser.FieldName = """bxworklistext.grpLastUser""; 0; 0; 47"
        Me.cWLAssignedUser.Heading = "Assigned User"
        Me.cWLAssignedUser.Level = "3"
        Me.cWLAssignedUser.Location = New System.Drawing.Point(131, 20)
        Me.cWLAssignedUser.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXxxxxxxx"
        Me.cWLAssignedUser.Name = "cWLAssignedUser"
        Me.cWLAssignedUser.Size = New System.Drawing.Size(113, 21)
        Me.cWLAssignedUser.TabIndex = 20
        Me.cWLAssignedUser.TextLength = 47
        Me.cWLAssignedUser.Visible = False
        '
        'cwlAssUsrID_LBL
        '
        Me.cwlAssUsrID_LBL.BackColor = System.Drawing.SystemColors.Control
        Me.cwlAssUsrID_LBL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cwlAssUsrID_LBL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cwlAssUsrID_LBL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cwlAssUsrID_LBL.Location = New System.Drawing.Point(19, 24)
        Me.cwlAssUsrID_LBL.Name = "cwlAssUsrID_LBL"
        Me.cwlAssUsrID_LBL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cwlAssUsrID_LBL.Size = New System.Drawing.Size(97, 17)
        Me.cwlAssUsrID_LBL.TabIndex = 18
        Me.cwlAssUsrID_LBL.Text = "Assigned User:"
        '
        'cWLActionDesc
        '
        Me.cWLActionDesc.Default = ""
        Me.cWLActionDesc.Enabled = False
        Me.cWLActionDesc.FieldName = """bxcollectornotes2.actiondesc""; 0; 0; 60"
        Me.cWLActionDesc.Heading = "Action Desc"
        Me.cWLActionDesc.Level = "3"
        Me.cWLActionDesc.Location = New System.Drawing.Point(131, 130)
        Me.cWLActionDesc.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cWLActionDesc.Name = "cWLActionDesc"
        Me.cWLActionDesc.Size = New System.Drawing.Size(345, 21)
        Me.cWLActionDesc.TabIndex = 28
        Me.cWLActionDesc.TextLength = 60
        '
        'cWLNEXTACTIONDTE
        '
        Me.cWLNEXTACTIONDTE.Enabled = False
        Me.cWLNEXTACTIONDTE.FieldName = """bxcollectornotes2.NEXTACTIONDTE""; 280; 3; 4"
        Me.cWLNEXTACTIONDTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!)
        Me.cWLNEXTACTIONDTE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cWLNEXTACTIONDTE.Heading = "Next Action Date"
        Me.cWLNEXTACTIONDTE.Level = "3"
        Me.cWLNEXTACTIONDTE.Location = New System.Drawing.Point(131, 106)
        Me.cWLNEXTACTIONDTE.Name = "cWLNEXTACTIONDTE"
        Me.cWLNEXTACTIONDTE.Size = New System.Drawing.Size(113, 18)
        Me.cWLNEXTACTIONDTE.TabIndex = 26
        '
        'cWLActionID
        '
        Me.cWLActionID.Default = ""
        Me.cWLActionID.Enabled = False
        Me.cWLActionID.FieldName = """bxcollectornotes2.actionid""; 120; 0; 10"
        Me.cWLActionID.Heading = "Action ID"
        Me.cWLActionID.Level = "3"
        Me.cWLActionID.Location = New System.Drawing.Point(131, 82)
        Me.cWLActionID.Mask = "XXXXXXXXXX"
        Me.cWLActionID.Name = "cWLActionID"
        Me.cWLActionID.Size = New System.Drawing.Size(113, 21)
        Me.cWLActionID.TabIndex = 24
        Me.cWLActionID.TextLength = 10
        '
        'cWLCustomer
        '
        Me.cWLCustomer.Default = ""
        Me.cWLCustomer.Enabled = False
        Me.cWLCustomer.FieldName = """bxcollectornotes2.custid""; 208; 0; 15"
        Me.cWLCustomer.Heading = "Customer ID"
        Me.cWLCustomer.Level = "3"
        Me.cWLCustomer.Location = New System.Drawing.Point(131, 58)
        Me.cWLCustomer.Mask = "XXXXXXXXXXXXXXX"
        Me.cWLCustomer.Name = "cWLCustomer"
        Me.cWLCustomer.Size = New System.Drawing.Size(113, 21)
        Me.cWLCustomer.TabIndex = 22
        Me.cWLCustomer.TextLength = 15
        '
        'Spread3
        '
        Me.Spread3.Location = New System.Drawing.Point(525, 24)
        Me.Spread3.Name = "Spread3"
        Me.Spread3.OcxState = CType(resources.GetObject("Spread3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Spread3.Size = New System.Drawing.Size(136, 61)
        Me.Spread3.SetSLDBNav(Me.Spread3, """XWORKLISTfp1"", ""bunbound.UserID""; 202; 0; 47; 0, ""bunbound.ShowAll""; 296; 0; 1; 0, ")
        Me.Spread3.TabIndex = 12
        '
        'Label6423534
        '
        Me.Label6423534.BackColor = System.Drawing.SystemColors.Control
        Me.Label6423534.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6423534.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6423534.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6423534.Location = New System.Drawing.Point(19, 130)
        Me.Label6423534.Name = "Label6423534"
        Me.Label6423534.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6423534.Size = New System.Drawing.Size(105, 17)
        Me.Label6423534.TabIndex = 16
        Me.Label6423534.Text = "Action Description:"
        '
        'Label545634
        '
        Me.Label545634.BackColor = System.Drawing.SystemColors.Control
        Me.Label545634.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label545634.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label545634.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label545634.Location = New System.Drawing.Point(19, 106)
        Me.Label545634.Name = "Label545634"
        Me.Label545634.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label545634.Size = New System.Drawing.Size(97, 17)
        Me.Label545634.TabIndex = 15
        Me.Label545634.Text = "Next Action Date:"
        '
        'Label34545
        '
        Me.Label34545.BackColor = System.Drawing.SystemColors.Control
        Me.Label34545.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34545.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34545.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34545.Location = New System.Drawing.Point(19, 82)
        Me.Label34545.Name = "Label34545"
        Me.Label34545.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34545.Size = New System.Drawing.Size(57, 17)
        Me.Label34545.TabIndex = 14
        Me.Label34545.Text = "Action ID:"
        '
        'Label24556
        '
        Me.Label24556.BackColor = System.Drawing.SystemColors.Control
        Me.Label24556.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24556.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24556.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24556.Location = New System.Drawing.Point(19, 58)
        Me.Label24556.Name = "Label24556"
        Me.Label24556.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24556.Size = New System.Drawing.Size(57, 17)
        Me.Label24556.TabIndex = 13
        Me.Label24556.Text = "Customer:"
        '
        'cWLUserID
        '
        Me.cWLUserID.Default = "0; ""bpes.userid""; 0; 0; 0"
        Me.cWLUserID.FieldName = """bunbound.userid""; 202; 0; 47"
        Me.cWLUserID.Level = ""
        Me.cWLUserID.Location = New System.Drawing.Point(99, 10)
        Me.cWLUserID.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cWLUserID.Name = "cWLUserID"
        Me.cWLUserID.PV = """userrec_type_userid"", ""U""; 0; 127; 0; 0,"
        Me.cWLUserID.Size = New System.Drawing.Size(320, 21)
        Me.cWLUserID.TabIndex = 4
        Me.cWLUserID.TextLength = 47
        '
        'cmdCloseAction
        '
        Me.cmdCloseAction.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseAction.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseAction.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCloseAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCloseAction.Location = New System.Drawing.Point(139, 371)
        Me.cmdCloseAction.Name = "cmdCloseAction"
        Me.cmdCloseAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseAction.Size = New System.Drawing.Size(121, 25)
        Me.cmdCloseAction.TabIndex = 18
        Me.cmdCloseAction.Text = "Complete Action"
        Me.cmdCloseAction.UseVisualStyleBackColor = False
        '
        'cmdGetCurrent
        '
        Me.cmdGetCurrent.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetCurrent.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetCurrent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetCurrent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetCurrent.Location = New System.Drawing.Point(12, 371)
        Me.cmdGetCurrent.Name = "cmdGetCurrent"
        Me.cmdGetCurrent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetCurrent.Size = New System.Drawing.Size(121, 25)
        Me.cmdGetCurrent.TabIndex = 17
        Me.cmdGetCurrent.Text = "&Load Customer"
        Me.cmdGetCurrent.UseVisualStyleBackColor = False
        '
        'cWLShowAllOpen
        '
        Me.cWLShowAllOpen.Default = "0; ""0""; 0; 127; 0"
        Me.cWLShowAllOpen.FieldName = """bunbound.showall""; 296; 0; 1"
        Me.cWLShowAllOpen.Level = ""
        Me.cWLShowAllOpen.Location = New System.Drawing.Point(440, 12)
        Me.cWLShowAllOpen.Name = "cWLShowAllOpen"
        Me.cWLShowAllOpen.Size = New System.Drawing.Size(218, 19)
        Me.cWLShowAllOpen.TabIndex = 6
        Me.cWLShowAllOpen.Text = "Show All Open Actions for Customers"
        '
        'WLLabel1
        '
        Me.WLLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.WLLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.WLLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WLLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WLLabel1.Location = New System.Drawing.Point(12, 12)
        Me.WLLabel1.Name = "WLLabel1"
        Me.WLLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WLLabel1.Size = New System.Drawing.Size(81, 17)
        Me.WLLabel1.TabIndex = 5
        Me.WLLabel1.Text = "Selected User:"
        '
        'cWLSShowAllUsers
        '
        Me.cWLSShowAllUsers.Default = "0; ""0""; 0; 127; 0"
        Me.cWLSShowAllUsers.FieldName = """bunbound.showallUsersOp""; 410; 0; 1"
        Me.cWLSShowAllUsers.Level = ""
        Me.cWLSShowAllUsers.Location = New System.Drawing.Point(99, 36)
        Me.cWLSShowAllUsers.Name = "cWLSShowAllUsers"
        Me.cWLSShowAllUsers.Size = New System.Drawing.Size(113, 19)
        Me.cWLSShowAllUsers.TabIndex = 20
        Me.cWLSShowAllUsers.Text = "Show All Users"
        '
        'frmWorkList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(899, 408)
        Me.Controls.Add(Me.cWLSShowAllUsers)
        Me.Controls.Add(Me.cmdRefreshWorkList)
        Me.Controls.Add(Me.fmeWLWorkList)
        Me.Controls.Add(Me.cWLUserID)
        Me.Controls.Add(Me.cmdCloseAction)
        Me.Controls.Add(Me.cmdGetCurrent)
        Me.Controls.Add(Me.cWLShowAllOpen)
        Me.Controls.Add(Me.WLLabel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmWorkList"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Work List Screen (XC.144.03)"
        Me.fmeWLWorkList.ResumeLayout(False)
        CType(Me.Spread3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
    Public WithEvents cWLSShowAllUsers As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents cwlAssUsrID_LBL As System.Windows.Forms.Label
    Public WithEvents cWLAssignedUser As Microsoft.Dynamics.SL.Controls.DSLMaskedText
#End Region

End Class
