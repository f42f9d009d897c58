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
	Public WithEvents cmbAdd As System.Windows.Forms.Button
	Public WithEvents cAddressType As Microsoft.Dynamics.SL.Controls.DSLCombo
	Public WithEvents cCustID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
	Public WithEvents cContactID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
	Public WithEvents cAddrID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Update1 As Microsoft.Dynamics.SL.Controls.DSLUpdate
	Public WithEvents cName As Microsoft.Dynamics.SL.Controls.DSLMaskedText
	Public WithEvents cAttn As Microsoft.Dynamics.SL.Controls.DSLMaskedText
	Public WithEvents cPhone As Microsoft.Dynamics.SL.Controls.DSLMaskedText
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents lblEmail As System.Windows.Forms.Label
	Public WithEvents lblZip As System.Windows.Forms.Label
	Public WithEvents lblState As System.Windows.Forms.Label
	Public WithEvents lblFax As System.Windows.Forms.Label
	Public WithEvents lblCountry As System.Windows.Forms.Label
	Public WithEvents lblCity As System.Windows.Forms.Label
	Public WithEvents lblAddr2 As System.Windows.Forms.Label
	Public WithEvents lblAddr1 As System.Windows.Forms.Label
	Public WithEvents lblSalut As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.cmbAdd = New System.Windows.Forms.Button()
        Me.cAddressType = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cCustID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cContactID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cAddrID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Update1 = New Microsoft.Dynamics.SL.Controls.DSLUpdate()
        Me.cName = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cAttn = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cPhone = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.lblAddr2 = New System.Windows.Forms.Label()
        Me.lblAddr1 = New System.Windows.Forms.Label()
        Me.lblSalut = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        ' 
        ' Form1
        ' 
        Me.ToolTip1.Active = True
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text = "AR Collection Contacts Screen (XC.165.00)"
        Me.ClientSize = New System.Drawing.Size(482, 373)
        Me.Location = New System.Drawing.Point(-102, 30)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "Form1"
        ' 
        ' Frame1
        ' 
        Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.Text = "Note Contact Information"
        Me.Frame1.Size = New System.Drawing.Size(465, 121)
        Me.Frame1.Location = New System.Drawing.Point(8, 0)
        Me.Frame1.TabIndex = 31
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Name = "Frame1"
        ' 
        ' cmbAdd
        ' 
        Me.cmbAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmbAdd.Text = "&Add"
        Me.cmbAdd.Size = New System.Drawing.Size(161, 33)
        Me.cmbAdd.Location = New System.Drawing.Point(296, 80)
        Me.cmbAdd.TabIndex = 38
        Me.cmbAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmbAdd.CausesValidation = True
        Me.cmbAdd.Enabled = True
        Me.cmbAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAdd.TabStop = True
        Me.cmbAdd.Name = "cmbAdd"
        ' 
        ' cAddressType
        ' 
        Me.cAddressType.Default = "0; ""SI""; 0; 127; 0"
        Me.cAddressType.FieldName = """bxnotecontact.addresstype""; 0; 0; 0"
        Me.cAddressType.List = "SI;Shared Information,BT;Bill To,ST;Ship To,OM;Order Management Contact"
        Me.cAddressType.Size = New System.Drawing.Size(177, 21)
        Me.cAddressType.Location = New System.Drawing.Point(112, 64)
        Me.cAddressType.TabIndex = 6
        Me.cAddressType.Name = "cAddressType"
        ' 
        ' cCustID
        ' 
        Me.cCustID.Blankerr = True
        Me.cCustID.Default = ""
        Me.cCustID.FieldClass = CType(3, Microsoft.Dynamics.SL.Controls.TextFieldClassConstants)
        Me.cCustID.FieldName = """bxnotecontact.custid""; 0; 0; 0"
        Me.cCustID.Level = "0,k"
        Me.cCustID.Mask = "XXXXXXXXXXXXXXX"
        Me.cCustID.PV = """Customer_All"","
        Me.cCustID.Size = New System.Drawing.Size(177, 21)
        Me.cCustID.Location = New System.Drawing.Point(112, 16)
        Me.cCustID.TabIndex = 3
        Me.cCustID.Name = "cCustID"
        ' 
        ' cContactID
        ' 
        Me.cContactID.Blankerr = True
        Me.cContactID.Default = ""
        Me.cContactID.FieldName = """bxnotecontact.contactid""; 0; 0; 0"
        Me.cContactID.Level = "0,k"
        Me.cContactID.Mask = "UUUUUUUUUU"
        Me.cContactID.PV = """XNoteContact_CustID_ContactID"", ""bxnotecontact.custid""; 0; 0; 0" & "; 0,"
        Me.cContactID.Size = New System.Drawing.Size(177, 21)
        Me.cContactID.Location = New System.Drawing.Point(112, 40)
        Me.cContactID.TabIndex = 4
        Me.cContactID.Name = "cContactID"
        ' 
        ' cAddrID
        ' 
        Me.cAddrID.Default = ""
        Me.cAddrID.FieldName = """bxnotecontact.addrid""; 0; 0; 0"
        Me.cAddrID.Mask = "UUUUUUUUUU"
        Me.cAddrID.PV = """Address_All"","
        Me.cAddrID.Size = New System.Drawing.Size(177, 21)
        Me.cAddrID.Location = New System.Drawing.Point(112, 88)
        Me.cAddrID.TabIndex = 7
        Me.cAddrID.Name = "cAddrID"
        ' 
        ' Label1
        ' 
        Me.Label1.Text = "Customer ID:"
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.TabIndex = 35
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        ' 
        ' Label2
        ' 
        Me.Label2.Text = "Contact ID:"
        Me.Label2.Size = New System.Drawing.Size(67, 17)
        Me.Label2.Location = New System.Drawing.Point(24, 40)
        Me.Label2.TabIndex = 34
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        ' 
        ' Label3
        ' 
        Me.Label3.Text = "Type:"
        Me.Label3.Size = New System.Drawing.Size(67, 17)
        Me.Label3.Location = New System.Drawing.Point(24, 64)
        Me.Label3.TabIndex = 33
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        ' 
        ' Label4
        ' 
        Me.Label4.Text = "Address ID:"
        Me.Label4.Size = New System.Drawing.Size(67, 17)
        Me.Label4.Location = New System.Drawing.Point(24, 88)
        Me.Label4.TabIndex = 32
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        ' 
        ' Update1
        ' 
        Me.Update1.Customizable = True
        Me.Update1.Levels = "NoteContact;N"
        Me.Update1.Location = New System.Drawing.Point(456, 0)
        Me.Update1.Name = "Update1"
        ' 
        ' cName
        ' 
        Me.cName.Default = ""
        Me.cName.FieldName = """bxnotecontact.name""; 0; 0; 0"
        Me.cName.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cName.Size = New System.Drawing.Size(393, 21)
        Me.cName.Location = New System.Drawing.Point(80, 128)
        Me.cName.TabIndex = 8
        Me.cName.Name = "cName"
        ' 
        ' cAttn
        ' 
        Me.cAttn.Default = ""
        Me.cAttn.FieldName = """bxnotecontact.attn""; 0; 0; 0"
        Me.cAttn.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cAttn.Size = New System.Drawing.Size(393, 21)
        Me.cAttn.Location = New System.Drawing.Point(80, 152)
        Me.cAttn.TabIndex = 9
        Me.cAttn.Name = "cAttn"
        ' 
        ' cPhone
        ' 
        Me.cPhone.Default = ""
        Me.cPhone.FieldName = """bxnotecontact.Phone""; 0; 0; 0"
        Me.cPhone.Mask = "(999)999-9999 99999"
        Me.cPhone.Size = New System.Drawing.Size(393, 21)
        Me.cPhone.Location = New System.Drawing.Point(80, 176)
        Me.cPhone.TabIndex = 10
        Me.cPhone.Name = "cPhone"
        ' 
        ' Label17
        ' 
        Me.Label17.Text = "EMail:"
        Me.Label17.Size = New System.Drawing.Size(43, 17)
        Me.Label17.Location = New System.Drawing.Point(216, 344)
        Me.Label17.TabIndex = 37
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Enabled = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.UseMnemonic = True
        Me.Label17.Visible = True
        Me.Label17.AutoSize = False
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label17.Name = "Label17"
        ' 
        ' lblEmail
        ' 
        Me.lblEmail.Size = New System.Drawing.Size(209, 17)
        Me.lblEmail.Location = New System.Drawing.Point(264, 344)
        Me.lblEmail.TabIndex = 36
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.lblEmail.Enabled = True
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmail.UseMnemonic = True
        Me.lblEmail.Visible = True
        Me.lblEmail.AutoSize = False
        Me.lblEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblEmail.Name = "lblEmail"
        ' 
        ' lblZip
        ' 
        Me.lblZip.Size = New System.Drawing.Size(169, 17)
        Me.lblZip.Location = New System.Drawing.Point(296, 296)
        Me.lblZip.TabIndex = 30
        Me.lblZip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblZip.BackColor = System.Drawing.SystemColors.Control
        Me.lblZip.Enabled = True
        Me.lblZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZip.UseMnemonic = True
        Me.lblZip.Visible = True
        Me.lblZip.AutoSize = False
        Me.lblZip.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblZip.Name = "lblZip"
        ' 
        ' lblState
        ' 
        Me.lblState.Size = New System.Drawing.Size(129, 17)
        Me.lblState.Location = New System.Drawing.Point(80, 296)
        Me.lblState.TabIndex = 29
        Me.lblState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblState.BackColor = System.Drawing.SystemColors.Control
        Me.lblState.Enabled = True
        Me.lblState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblState.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblState.UseMnemonic = True
        Me.lblState.Visible = True
        Me.lblState.AutoSize = False
        Me.lblState.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblState.Name = "lblState"
        ' 
        ' lblFax
        ' 
        Me.lblFax.Size = New System.Drawing.Size(129, 17)
        Me.lblFax.Location = New System.Drawing.Point(80, 344)
        Me.lblFax.TabIndex = 28
        Me.lblFax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFax.BackColor = System.Drawing.SystemColors.Control
        Me.lblFax.Enabled = True
        Me.lblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFax.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFax.UseMnemonic = True
        Me.lblFax.Visible = True
        Me.lblFax.AutoSize = False
        Me.lblFax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFax.Name = "lblFax"
        ' 
        ' lblCountry
        ' 
        Me.lblCountry.Size = New System.Drawing.Size(385, 17)
        Me.lblCountry.Location = New System.Drawing.Point(80, 320)
        Me.lblCountry.TabIndex = 27
        Me.lblCountry.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountry.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCountry.BackColor = System.Drawing.SystemColors.Control
        Me.lblCountry.Enabled = True
        Me.lblCountry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCountry.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCountry.UseMnemonic = True
        Me.lblCountry.Visible = True
        Me.lblCountry.AutoSize = False
        Me.lblCountry.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCountry.Name = "lblCountry"
        ' 
        ' lblCity
        ' 
        Me.lblCity.Size = New System.Drawing.Size(385, 17)
        Me.lblCity.Location = New System.Drawing.Point(80, 272)
        Me.lblCity.TabIndex = 26
        Me.lblCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCity.BackColor = System.Drawing.SystemColors.Control
        Me.lblCity.Enabled = True
        Me.lblCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCity.UseMnemonic = True
        Me.lblCity.Visible = True
        Me.lblCity.AutoSize = False
        Me.lblCity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCity.Name = "lblCity"
        ' 
        ' lblAddr2
        ' 
        Me.lblAddr2.Size = New System.Drawing.Size(385, 17)
        Me.lblAddr2.Location = New System.Drawing.Point(80, 248)
        Me.lblAddr2.TabIndex = 25
        Me.lblAddr2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddr2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAddr2.BackColor = System.Drawing.SystemColors.Control
        Me.lblAddr2.Enabled = True
        Me.lblAddr2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddr2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAddr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAddr2.UseMnemonic = True
        Me.lblAddr2.Visible = True
        Me.lblAddr2.AutoSize = False
        Me.lblAddr2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblAddr2.Name = "lblAddr2"
        ' 
        ' lblAddr1
        ' 
        Me.lblAddr1.Size = New System.Drawing.Size(385, 17)
        Me.lblAddr1.Location = New System.Drawing.Point(80, 224)
        Me.lblAddr1.TabIndex = 24
        Me.lblAddr1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddr1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAddr1.BackColor = System.Drawing.SystemColors.Control
        Me.lblAddr1.Enabled = True
        Me.lblAddr1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddr1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAddr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAddr1.UseMnemonic = True
        Me.lblAddr1.Visible = True
        Me.lblAddr1.AutoSize = False
        Me.lblAddr1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblAddr1.Name = "lblAddr1"
        ' 
        ' lblSalut
        ' 
        Me.lblSalut.Size = New System.Drawing.Size(385, 17)
        Me.lblSalut.Location = New System.Drawing.Point(80, 200)
        Me.lblSalut.TabIndex = 23
        Me.lblSalut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalut.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSalut.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalut.Enabled = True
        Me.lblSalut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSalut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSalut.UseMnemonic = True
        Me.lblSalut.Visible = True
        Me.lblSalut.AutoSize = False
        Me.lblSalut.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSalut.Name = "lblSalut"
        ' 
        ' Label15
        ' 
        Me.Label15.Text = "Fax/Ext:"
        Me.Label15.Size = New System.Drawing.Size(67, 17)
        Me.Label15.Location = New System.Drawing.Point(8, 344)
        Me.Label15.TabIndex = 22
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Enabled = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.UseMnemonic = True
        Me.Label15.Visible = True
        Me.Label15.AutoSize = False
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label15.Name = "Label15"
        ' 
        ' Label14
        ' 
        Me.Label14.Text = "Phone/Ext:"
        Me.Label14.Size = New System.Drawing.Size(67, 17)
        Me.Label14.Location = New System.Drawing.Point(8, 176)
        Me.Label14.TabIndex = 21
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Enabled = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.UseMnemonic = True
        Me.Label14.Visible = True
        Me.Label14.AutoSize = False
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label14.Name = "Label14"
        ' 
        ' Label13
        ' 
        Me.Label13.Text = "Country:"
        Me.Label13.Size = New System.Drawing.Size(67, 17)
        Me.Label13.Location = New System.Drawing.Point(8, 320)
        Me.Label13.TabIndex = 20
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Enabled = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.UseMnemonic = True
        Me.Label13.Visible = True
        Me.Label13.AutoSize = False
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label13.Name = "Label13"
        ' 
        ' Label12
        ' 
        Me.Label12.Text = "Postal Code:"
        Me.Label12.Size = New System.Drawing.Size(73, 17)
        Me.Label12.Location = New System.Drawing.Point(216, 296)
        Me.Label12.TabIndex = 19
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Enabled = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.UseMnemonic = True
        Me.Label12.Visible = True
        Me.Label12.AutoSize = False
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label12.Name = "Label12"
        ' 
        ' Label11
        ' 
        Me.Label11.Text = "State:"
        Me.Label11.Size = New System.Drawing.Size(67, 17)
        Me.Label11.Location = New System.Drawing.Point(8, 296)
        Me.Label11.TabIndex = 18
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Enabled = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.UseMnemonic = True
        Me.Label11.Visible = True
        Me.Label11.AutoSize = False
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label11.Name = "Label11"
        ' 
        ' Label10
        ' 
        Me.Label10.Text = "City:"
        Me.Label10.Size = New System.Drawing.Size(67, 17)
        Me.Label10.Location = New System.Drawing.Point(8, 272)
        Me.Label10.TabIndex = 17
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Enabled = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.UseMnemonic = True
        Me.Label10.Visible = True
        Me.Label10.AutoSize = False
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label10.Name = "Label10"
        ' 
        ' Label9
        ' 
        Me.Label9.Text = "Address 2:"
        Me.Label9.Size = New System.Drawing.Size(67, 17)
        Me.Label9.Location = New System.Drawing.Point(8, 248)
        Me.Label9.TabIndex = 16
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Enabled = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.UseMnemonic = True
        Me.Label9.Visible = True
        Me.Label9.AutoSize = False
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label9.Name = "Label9"
        ' 
        ' Label8
        ' 
        Me.Label8.Text = "Address 1:"
        Me.Label8.Size = New System.Drawing.Size(67, 17)
        Me.Label8.Location = New System.Drawing.Point(8, 224)
        Me.Label8.TabIndex = 15
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Enabled = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.UseMnemonic = True
        Me.Label8.Visible = True
        Me.Label8.AutoSize = False
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label8.Name = "Label8"
        ' 
        ' Label7
        ' 
        Me.Label7.Text = "Salutation:"
        Me.Label7.Size = New System.Drawing.Size(67, 17)
        Me.Label7.Location = New System.Drawing.Point(8, 200)
        Me.Label7.TabIndex = 14
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Enabled = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.UseMnemonic = True
        Me.Label7.Visible = True
        Me.Label7.AutoSize = False
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label7.Name = "Label7"
        ' 
        ' Label6
        ' 
        Me.Label6.Text = "Attention:"
        Me.Label6.Size = New System.Drawing.Size(67, 17)
        Me.Label6.Location = New System.Drawing.Point(8, 152)
        Me.Label6.TabIndex = 13
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Enabled = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.UseMnemonic = True
        Me.Label6.Visible = True
        Me.Label6.AutoSize = False
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label6.Name = "Label6"
        ' 
        ' Label5
        ' 
        Me.Label5.Text = "Name:"
        Me.Label5.Size = New System.Drawing.Size(67, 17)
        Me.Label5.Location = New System.Drawing.Point(8, 128)
        Me.Label5.TabIndex = 12
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = False
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        ' 
        ' Form1
        ' 
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Update1)
        Me.Controls.Add(Me.cName)
        Me.Controls.Add(Me.cAttn)
        Me.Controls.Add(Me.cPhone)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.lblZip)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.lblAddr2)
        Me.Controls.Add(Me.lblAddr1)
        Me.Controls.Add(Me.lblSalut)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.cmbAdd)
        Me.Frame1.Controls.Add(Me.cAddressType)
        Me.Frame1.Controls.Add(Me.cCustID)
        Me.Frame1.Controls.Add(Me.cContactID)
        Me.Frame1.Controls.Add(Me.cAddrID)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label4)
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
	Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
#End Region 
End Class
