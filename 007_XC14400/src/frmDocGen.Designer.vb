<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmDocGen
	Inherits System.Windows.Forms.Form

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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cbCancel = New System.Windows.Forms.Button
		Me.cbCreateDoc = New System.Windows.Forms.Button
		Me.cbBrowse = New System.Windows.Forms.Button
		Me.cDocSaveAs = New Microsoft.Dynamics.SL.Controls.DSLMaskedText
		Me.cDocPrintOpt = New Microsoft.Dynamics.SL.Controls.DSLCombo
		Me.cDocTemplate = New Microsoft.Dynamics.SL.Controls.DSLMaskedText
		Me.lSaveAs = New System.Windows.Forms.Label
		Me.lDocPrintOpt = New System.Windows.Forms.Label
		Me.lDocument = New System.Windows.Forms.Label
		Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider
		Me.chkAttach = New Microsoft.Dynamics.SL.Controls.DSLCheck
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
		Me.SuspendLayout()
		'
		'cbCancel
		'
		Me.cbCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cbCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cbCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cbCancel.Location = New System.Drawing.Point(192, 152)
		Me.cbCancel.Name = "cbCancel"
		Me.cbCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbCancel.Size = New System.Drawing.Size(81, 25)
		Me.cbCancel.TabIndex = 8
		Me.cbCancel.Text = "Cancel"
		Me.cbCancel.UseVisualStyleBackColor = False
		'
		'cbCreateDoc
		'
		Me.cbCreateDoc.BackColor = System.Drawing.SystemColors.Control
		Me.cbCreateDoc.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbCreateDoc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbCreateDoc.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cbCreateDoc.Location = New System.Drawing.Point(96, 152)
		Me.cbCreateDoc.Name = "cbCreateDoc"
		Me.cbCreateDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbCreateDoc.Size = New System.Drawing.Size(81, 25)
		Me.cbCreateDoc.TabIndex = 7
		Me.cbCreateDoc.Text = "Create Doc"
		Me.cbCreateDoc.UseVisualStyleBackColor = False
		'
		'cbBrowse
		'
		Me.cbBrowse.BackColor = System.Drawing.SystemColors.Control
		Me.cbBrowse.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbBrowse.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cbBrowse.Location = New System.Drawing.Point(328, 96)
		Me.cbBrowse.Name = "cbBrowse"
		Me.cbBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbBrowse.Size = New System.Drawing.Size(38, 19)
		Me.cbBrowse.TabIndex = 6
		Me.cbBrowse.Text = "..."
		Me.cbBrowse.UseVisualStyleBackColor = False
		'
		'cDocSaveAs
		'
		Me.cDocSaveAs.Default = ""
		Me.cDocSaveAs.FieldName = """bunbounddocgen.docsaveas""; 22; 0; 100"
		Me.cDocSaveAs.Level = ""
		Me.cDocSaveAs.Location = New System.Drawing.Point(112, 96)
		Me.cDocSaveAs.Mask = "UUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUUU" & _
			"UUUUUUUUUUUUUUUUUUUU"
		Me.cDocSaveAs.Name = "cDocSaveAs"
		Me.cDocSaveAs.Size = New System.Drawing.Size(217, 19)
		Me.cDocSaveAs.TabIndex = 4
		Me.cDocSaveAs.TextLength = 100
		'
		'cDocPrintOpt
		'
		Me.cDocPrintOpt.Default = "0; ""P""; 0; 127; 0"
		Me.cDocPrintOpt.FieldName = """bunbounddocgen.docprintopt""; 20; 0; 1"
		Me.cDocPrintOpt.Level = ""
		Me.cDocPrintOpt.List = "P;Print and Close,S;Print and Save,D;Draft Mode"
		Me.cDocPrintOpt.Location = New System.Drawing.Point(112, 64)
		Me.cDocPrintOpt.Name = "cDocPrintOpt"
		Me.cDocPrintOpt.Size = New System.Drawing.Size(145, 21)
		Me.cDocPrintOpt.TabIndex = 2
		'
		'cDocTemplate
		'
		Me.cDocTemplate.Default = ""
		Me.cDocTemplate.FieldName = """bunbounddocgen.doctogen""; 0; 0; 10"
		Me.cDocTemplate.Level = ""
		Me.cDocTemplate.Location = New System.Drawing.Point(112, 32)
		Me.cDocTemplate.Mask = "UUUUUUUUUUUUUUUUUUUUUUUUUUUUUU"
		Me.cDocTemplate.Name = "cDocTemplate"
		Me.cDocTemplate.PV = """xtempl_all"", ""bunbounddocgen.doctype""; 222; 0; 2; 0,"
		Me.cDocTemplate.Size = New System.Drawing.Size(209, 19)
		Me.cDocTemplate.TabIndex = 0
		Me.cDocTemplate.TextLength = 30
		'
		'lSaveAs
		'
		Me.lSaveAs.BackColor = System.Drawing.SystemColors.Control
		Me.lSaveAs.Cursor = System.Windows.Forms.Cursors.Default
		Me.lSaveAs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lSaveAs.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lSaveAs.Location = New System.Drawing.Point(8, 96)
		Me.lSaveAs.Name = "lSaveAs"
		Me.lSaveAs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lSaveAs.Size = New System.Drawing.Size(57, 17)
		Me.lSaveAs.TabIndex = 5
		Me.lSaveAs.Text = "Save As:"
		'
		'lDocPrintOpt
		'
		Me.lDocPrintOpt.BackColor = System.Drawing.SystemColors.Control
		Me.lDocPrintOpt.Cursor = System.Windows.Forms.Cursors.Default
		Me.lDocPrintOpt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lDocPrintOpt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lDocPrintOpt.Location = New System.Drawing.Point(8, 64)
		Me.lDocPrintOpt.Name = "lDocPrintOpt"
		Me.lDocPrintOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lDocPrintOpt.Size = New System.Drawing.Size(97, 17)
		Me.lDocPrintOpt.TabIndex = 3
		Me.lDocPrintOpt.Text = "Document Handling:"
		'
		'lDocument
		'
		Me.lDocument.BackColor = System.Drawing.SystemColors.Control
		Me.lDocument.Cursor = System.Windows.Forms.Cursors.Default
		Me.lDocument.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lDocument.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lDocument.Location = New System.Drawing.Point(8, 32)
		Me.lDocument.Name = "lDocument"
		Me.lDocument.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lDocument.Size = New System.Drawing.Size(97, 17)
		Me.lDocument.TabIndex = 1
		Me.lDocument.Text = "Template To Use:"
		'
		'chkAttach
		'
		Me.chkAttach.Default = ""
		Me.chkAttach.FalseText = " "
		Me.chkAttach.FieldName = """bunbounddocgen.AttachInvcs""; 226; 0; 1"
		Me.chkAttach.Level = ""
		Me.chkAttach.Location = New System.Drawing.Point(112, 112)
		Me.chkAttach.Name = "chkAttach"
		Me.chkAttach.Size = New System.Drawing.Size(217, 34)
		Me.chkAttach.TabIndex = 9
		Me.chkAttach.Text = "Attach Selected Invoices"
		Me.chkAttach.TrueText = "Y"
		'
		'frmDocGen
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cbCancel
		Me.ClientSize = New System.Drawing.Size(378, 194)
		Me.Controls.Add(Me.chkAttach)
		Me.Controls.Add(Me.cbCancel)
		Me.Controls.Add(Me.cbCreateDoc)
		Me.Controls.Add(Me.cbBrowse)
		Me.Controls.Add(Me.cDocSaveAs)
		Me.Controls.Add(Me.cDocPrintOpt)
		Me.Controls.Add(Me.cDocTemplate)
		Me.Controls.Add(Me.lSaveAs)
		Me.Controls.Add(Me.lDocPrintOpt)
		Me.Controls.Add(Me.lDocument)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "frmDocGen"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "Document Generation (XC.144.01)"
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents cbCancel As System.Windows.Forms.Button
	Public WithEvents cbCreateDoc As System.Windows.Forms.Button
	Public WithEvents cbBrowse As System.Windows.Forms.Button
	Public WithEvents cDocSaveAs As Microsoft.Dynamics.SL.Controls.DSLMaskedText
	Public WithEvents cDocPrintOpt As Microsoft.Dynamics.SL.Controls.DSLCombo
	Public WithEvents cDocTemplate As Microsoft.Dynamics.SL.Controls.DSLMaskedText
	Public WithEvents lSaveAs As System.Windows.Forms.Label
	Public WithEvents lDocPrintOpt As System.Windows.Forms.Label
	Public WithEvents lDocument As System.Windows.Forms.Label
	Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
	Friend WithEvents chkAttach As Microsoft.Dynamics.SL.Controls.DSLCheck
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
