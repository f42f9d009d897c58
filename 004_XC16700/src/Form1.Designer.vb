<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class Form1
#Region "Windows Form Designer generated code "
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
	Public WithEvents cmdLoadAll As System.Windows.Forms.Button
	Public WithEvents cUserID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents fmeUserID As System.Windows.Forms.GroupBox
	Public WithEvents cmdPrintList As System.Windows.Forms.Button
    Public WithEvents cCustID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents SAFGrid1 As Microsoft.Dynamics.SL.Controls.DSLGrid
    Public WithEvents cCustName As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents fmeUserList As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Update1 As Microsoft.Dynamics.SL.Controls.DSLUpdate
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdLoadAll = New System.Windows.Forms.Button()
        Me.fmeUserID = New System.Windows.Forms.GroupBox()
        Me.cUserID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdPrintList = New System.Windows.Forms.Button()
        Me.fmeUserList = New System.Windows.Forms.GroupBox()
        Me.cCustID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.SAFGrid1 = New Microsoft.Dynamics.SL.Controls.DSLGrid()
        Me.cCustName = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Update1 = New Microsoft.Dynamics.SL.Controls.DSLUpdate()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.fmeUserID.SuspendLayout()
        Me.fmeUserList.SuspendLayout()
        CType(Me.SAFGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdLoadAll
        '
        Me.cmdLoadAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoadAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLoadAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLoadAll.Location = New System.Drawing.Point(8, 400)
        Me.cmdLoadAll.Name = "cmdLoadAll"
        Me.cmdLoadAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLoadAll.Size = New System.Drawing.Size(97, 25)
        Me.cmdLoadAll.TabIndex = 14
        Me.cmdLoadAll.Text = "&Load All"
        Me.cmdLoadAll.UseVisualStyleBackColor = False
        '
        'fmeUserID
        '
        Me.fmeUserID.BackColor = System.Drawing.SystemColors.Control
        Me.fmeUserID.Controls.Add(Me.cUserID)
        Me.fmeUserID.Controls.Add(Me.Label6)
        Me.fmeUserID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmeUserID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fmeUserID.Location = New System.Drawing.Point(16, 16)
        Me.fmeUserID.Name = "fmeUserID"
        Me.fmeUserID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmeUserID.Size = New System.Drawing.Size(385, 41)
        Me.fmeUserID.TabIndex = 0
        Me.fmeUserID.TabStop = False
        '
        'cUserID
        '
        Me.cUserID.Blankerr = True
        Me.cUserID.Default = ""
        Me.cUserID.FieldName = """buserrec.userid""; 0; 0; 0"
        Me.cUserID.Level = "0,k"
        Me.cUserID.Location = New System.Drawing.Point(56, 16)
        Me.cUserID.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cUserID.Name = "cUserID"
        Me.cUserID.PV = """userrec_type_userID"", ""U""; 0; 127; 0; 0,"
        Me.cUserID.Size = New System.Drawing.Size(313, 21)
        Me.cUserID.TabIndex = 2
        Me.cUserID.TextLength = 47
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(57, 17)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "User ID:"
        '
        'cmdPrintList
        '
        Me.cmdPrintList.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintList.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintList.Location = New System.Drawing.Point(112, 400)
        Me.cmdPrintList.Name = "cmdPrintList"
        Me.cmdPrintList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintList.Size = New System.Drawing.Size(97, 25)
        Me.cmdPrintList.TabIndex = 15
        Me.cmdPrintList.Text = "&Print List"
        Me.cmdPrintList.UseVisualStyleBackColor = False
        '
        'fmeUserList
        '
        Me.fmeUserList.BackColor = System.Drawing.SystemColors.Control
        Me.fmeUserList.Controls.Add(Me.cCustID)
        Me.fmeUserList.Controls.Add(Me.SAFGrid1)
        Me.fmeUserList.Controls.Add(Me.cCustName)
        Me.fmeUserList.Controls.Add(Me.Label1)
        Me.fmeUserList.Controls.Add(Me.Label2)
        Me.fmeUserList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmeUserList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fmeUserList.Location = New System.Drawing.Point(16, 64)
        Me.fmeUserList.Name = "fmeUserList"
        Me.fmeUserList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmeUserList.Size = New System.Drawing.Size(489, 305)
        Me.fmeUserList.TabIndex = 4
        Me.fmeUserList.TabStop = False
        Me.fmeUserList.Text = "List of Customers Associated with Above User"
        '
        'cCustID
        '
        Me.cCustID.Blankerr = True
        Me.cCustID.Default = ""
        Me.cCustID.FieldClass = Microsoft.Dynamics.SL.Controls.TextFieldClassConstants.GroupBox
        Me.cCustID.FieldName = """bxusercustlist.custid""; 0; 0; 0"
        Me.cCustID.Heading = "Customer Id"
        Me.cCustID.Level = "1,k"
        Me.cCustID.Location = New System.Drawing.Point(8, 32)
        Me.cCustID.Mask = "XXXXXXXXXXXXXXX"
        Me.cCustID.Name = "cCustID"
        Me.cCustID.PV = """Customer_All"","
        Me.cCustID.Size = New System.Drawing.Size(89, 21)
        Me.cCustID.TabIndex = 6
        Me.cCustID.TextLength = 15
        '
        'SAFGrid1
        '
        Me.SAFGrid1.Location = New System.Drawing.Point(72, 120)
        Me.SAFGrid1.Name = "SAFGrid1"
        Me.SAFGrid1.OcxState = CType(resources.GetObject("SAFGrid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SAFGrid1.Size = New System.Drawing.Size(33, 33)
        Me.SAFGrid1.SetSLDBNav(SAFGrid1, """XUserCustList_UserID"", ""buserrec.userid""; 0; 0; 0; 0, ""bxusercustlist.custid""; 0; 0; 0; 1, ")
        Me.SAFGrid1.TabIndex = 9
        '
        'cCustName
        '
        Me.cCustName.Default = ""
        Me.cCustName.Enabled = False
        Me.cCustName.FieldName = """bxusercustlist.custname""; 0; 0; 0"
        Me.cCustName.Heading = "Customer Name"
        Me.cCustName.Level = "1"
        Me.cCustName.Location = New System.Drawing.Point(8, 80)
        Me.cCustName.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cCustName.Name = "cCustName"
        Me.cCustName.PV = """"","
        Me.cCustName.Size = New System.Drawing.Size(353, 21)
        Me.cCustName.TabIndex = 8
        Me.cCustName.TextLength = 30
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Customer ID:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Customer Name:"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Enabled = False
        Me.Command1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(8, 8)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(505, 385)
        Me.Command1.TabIndex = 10
        Me.Command1.TabStop = False
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Update1
        '
        Me.Update1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Update1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update1.Image = CType(resources.GetObject("Update1.Image"), System.Drawing.Image)
        Me.Update1.Levels = "User;N,UserCust;DA"
        Me.Update1.Location = New System.Drawing.Point(320, 0)
        Me.Update1.Name = "Update1"
        Me.Update1.Size = New System.Drawing.Size(25, 25)
        Me.Update1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Update1.TabIndex = 16
        Me.Update1.TabStop = False
        Me.Update1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(522, 431)
        Me.Controls.Add(Me.cmdLoadAll)
        Me.Controls.Add(Me.fmeUserID)
        Me.Controls.Add(Me.cmdPrintList)
        Me.Controls.Add(Me.fmeUserList)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Update1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(-102, 30)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Customer List Screen (XC.167.00)"
        Me.fmeUserID.ResumeLayout(False)
        Me.fmeUserList.ResumeLayout(False)
        CType(Me.SAFGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub
	Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
#End Region 
End Class
