Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.Button_WorkList = New System.Windows.Forms.Button()
        Me.cmdLetter = New System.Windows.Forms.Button()
        Me.cmdEMail = New System.Windows.Forms.Button()
        Me.cmdPrintInvoices = New System.Windows.Forms.Button()
        Me.cmdRefreshView = New System.Windows.Forms.Button()
        Me.Button_AddNote = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.lblLineNbr = New System.Windows.Forms.Label()
        Me.txtCurrentNote2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.cSortBy = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.lSortBy = New System.Windows.Forms.Label()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cDocField = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cValue = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cCompare = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.fraInvoiceInfo = New System.Windows.Forms.GroupBox()
        Me.cProjectID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cbWriteOff = New System.Windows.Forms.Button()
        Me.cmdPrintPreview = New System.Windows.Forms.Button()
        Me.cOrigDocAmt_2 = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cDocDate_2 = New Microsoft.Dynamics.SL.Controls.DSLDate()
        Me.cBatSeq_2 = New Microsoft.Dynamics.SL.Controls.DSLInteger()
        Me.cPrintInvoice_1 = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cRefNbr_2 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Spread1 = New Microsoft.Dynamics.SL.Controls.DSLGrid()
        Me.cCustID_2 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cDocType_2 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cBatNbr_2 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cCPNYID_2 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cCuryDocBal_2 = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cCustOrdNbr_2 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cDocBal_2 = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cCuryOrigDocAmt_2 = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cCuryId = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.lProject = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.cCrtd_DateTime_1 = New Microsoft.Dynamics.SL.Controls.DSLDate()
        Me.cStatus_1 = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.Spread2 = New Microsoft.Dynamics.SL.Controls.DSLGrid()
        Me.cNoteText_1 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cNoteLineNbr_1 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cCustId_1 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cCrtd_User_1 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cNRefNbr_1 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cNContactID_1 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cActionID_1 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cActionDesc_1 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cNextActionDte_1 = New Microsoft.Dynamics.SL.Controls.DSLDate()
        Me.cActionStatus_1 = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.cNoteView_1 = New Microsoft.Dynamics.SL.Controls.DSLOption()
        Me.cNoteView_0 = New Microsoft.Dynamics.SL.Controls.DSLOption()
        Me.cNoteView_2 = New Microsoft.Dynamics.SL.Controls.DSLOption()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.chkMultiCurr = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cDocView_1 = New Microsoft.Dynamics.SL.Controls.DSLOption()
        Me.cDocView_0 = New Microsoft.Dynamics.SL.Controls.DSLOption()
        Me.cIncludeApps = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.fraGenInfo = New System.Windows.Forms.GroupBox()
        Me.cmdContacts = New System.Windows.Forms.Button()
        Me.cName = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cCurrBal = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cCustID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cmdCustMaint = New System.Windows.Forms.Button()
        Me.cAgeBal00 = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cAgeBal01 = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cAgeBal02 = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cAgeBal03 = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cAgeBal04 = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cAttn = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cPhone = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cAvgDaysToPay = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cContactID_0 = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fraQuantities = New System.Windows.Forms.GroupBox()
        Me.txtNewNote = New System.Windows.Forms.TextBox()
        Me.lblLastTareDte = New System.Windows.Forms.Label()
        Me.Update1 = New Microsoft.Dynamics.SL.Controls.DSLUpdate()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.cmdDelNote = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me.fraInvoiceInfo.SuspendLayout()
        CType(Me.Spread1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Spread2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._SSTab1_TabPage2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.fraGenInfo.SuspendLayout()
        Me.fraQuantities.SuspendLayout()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdEdit
        '
        Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEdit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEdit.Location = New System.Drawing.Point(568, 551)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEdit.Size = New System.Drawing.Size(89, 21)
        Me.cmdEdit.TabIndex = 114
        Me.cmdEdit.Text = "Edit &Note"
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'Button_WorkList
        '
        Me.Button_WorkList.BackColor = System.Drawing.SystemColors.Control
        Me.Button_WorkList.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_WorkList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_WorkList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_WorkList.Location = New System.Drawing.Point(568, 479)
        Me.Button_WorkList.Name = "Button_WorkList"
        Me.Button_WorkList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_WorkList.Size = New System.Drawing.Size(89, 21)
        Me.Button_WorkList.TabIndex = 94
        Me.Button_WorkList.Text = "&Show WorkList"
        Me.Button_WorkList.UseVisualStyleBackColor = False
        '
        'cmdLetter
        '
        Me.cmdLetter.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLetter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLetter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLetter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLetter.Location = New System.Drawing.Point(664, 527)
        Me.cmdLetter.Name = "cmdLetter"
        Me.cmdLetter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLetter.Size = New System.Drawing.Size(89, 21)
        Me.cmdLetter.TabIndex = 85
        Me.cmdLetter.Text = "Open &Letter"
        Me.cmdLetter.UseVisualStyleBackColor = False
        '
        'cmdEMail
        '
        Me.cmdEMail.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEMail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEMail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEMail.Location = New System.Drawing.Point(568, 527)
        Me.cmdEMail.Name = "cmdEMail"
        Me.cmdEMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEMail.Size = New System.Drawing.Size(89, 21)
        Me.cmdEMail.TabIndex = 84
        Me.cmdEMail.Text = "&Email Customer"
        Me.cmdEMail.UseVisualStyleBackColor = False
        '
        'cmdPrintInvoices
        '
        Me.cmdPrintInvoices.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintInvoices.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintInvoices.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintInvoices.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintInvoices.Location = New System.Drawing.Point(664, 503)
        Me.cmdPrintInvoices.Name = "cmdPrintInvoices"
        Me.cmdPrintInvoices.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintInvoices.Size = New System.Drawing.Size(89, 21)
        Me.cmdPrintInvoices.TabIndex = 80
        Me.cmdPrintInvoices.Text = "&Print Invoices"
        Me.cmdPrintInvoices.UseVisualStyleBackColor = False
        '
        'cmdRefreshView
        '
        Me.cmdRefreshView.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRefreshView.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRefreshView.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefreshView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRefreshView.Location = New System.Drawing.Point(664, 479)
        Me.cmdRefreshView.Name = "cmdRefreshView"
        Me.cmdRefreshView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRefreshView.Size = New System.Drawing.Size(89, 21)
        Me.cmdRefreshView.TabIndex = 78
        Me.cmdRefreshView.Text = "&Refresh Views"
        Me.cmdRefreshView.UseVisualStyleBackColor = False
        '
        'Button_AddNote
        '
        Me.Button_AddNote.BackColor = System.Drawing.SystemColors.Control
        Me.Button_AddNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_AddNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_AddNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_AddNote.Location = New System.Drawing.Point(568, 503)
        Me.Button_AddNote.Name = "Button_AddNote"
        Me.Button_AddNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_AddNote.Size = New System.Drawing.Size(89, 21)
        Me.Button_AddNote.TabIndex = 76
        Me.Button_AddNote.Text = "&Add Note/Act"
        Me.Button_AddNote.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.lblLineNbr)
        Me.Frame1.Controls.Add(Me.txtCurrentNote2)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame1.Location = New System.Drawing.Point(8, 345)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(745, 119)
        Me.Frame1.TabIndex = 64
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Current Note (View Only)"
        '
        'lblLineNbr
        '
        Me.lblLineNbr.AutoSize = True
        Me.lblLineNbr.Location = New System.Drawing.Point(622, 76)
        Me.lblLineNbr.Name = "lblLineNbr"
        Me.lblLineNbr.Size = New System.Drawing.Size(0, 13)
        Me.lblLineNbr.TabIndex = 67
        Me.lblLineNbr.Visible = False
        '
        'txtCurrentNote2
        '
        Me.txtCurrentNote2.AcceptsReturn = True
        Me.txtCurrentNote2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCurrentNote2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCurrentNote2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentNote2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCurrentNote2.Location = New System.Drawing.Point(8, 16)
        Me.txtCurrentNote2.MaxLength = 0
        Me.txtCurrentNote2.Multiline = True
        Me.txtCurrentNote2.Name = "txtCurrentNote2"
        Me.txtCurrentNote2.ReadOnly = True
        Me.txtCurrentNote2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCurrentNote2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCurrentNote2.Size = New System.Drawing.Size(729, 97)
        Me.txtCurrentNote2.TabIndex = 66
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(376, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Tag = "bXCSTDFLT.CUSTID"
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Location = New System.Drawing.Point(16, 91)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 2
        Me.SSTab1.Size = New System.Drawing.Size(745, 248)
        Me.SSTab1.TabIndex = 14
        Me.SSTab1.TabStop = False
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me.cSortBy)
        Me._SSTab1_TabPage0.Controls.Add(Me.lSortBy)
        Me._SSTab1_TabPage0.Controls.Add(Me.cmdRefresh)
        Me._SSTab1_TabPage0.Controls.Add(Me.cDocField)
        Me._SSTab1_TabPage0.Controls.Add(Me.cValue)
        Me._SSTab1_TabPage0.Controls.Add(Me.cCompare)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label34)
        Me._SSTab1_TabPage0.Controls.Add(Me.fraInvoiceInfo)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(737, 222)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "Invoice Information"
        '
        'cSortBy
        '
        Me.cSortBy.Default = "0; ""R""; 0; 127; 0"
        Me.cSortBy.FieldName = """bunbound.sortby""; 298; 0; 1"
        Me.cSortBy.Level = ""
        Me.cSortBy.List = "R;Reference Num,B;Doc Balance,D;Doc Date,P;Project ID"
        Me.cSortBy.Location = New System.Drawing.Point(110, 198)
        Me.cSortBy.Name = "cSortBy"
        Me.cSortBy.Size = New System.Drawing.Size(129, 21)
        Me.cSortBy.TabIndex = 119
        '
        'lSortBy
        '
        Me.lSortBy.BackColor = System.Drawing.SystemColors.Control
        Me.lSortBy.Cursor = System.Windows.Forms.Cursors.Default
        Me.lSortBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSortBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lSortBy.Location = New System.Drawing.Point(60, 200)
        Me.lSortBy.Name = "lSortBy"
        Me.lSortBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lSortBy.Size = New System.Drawing.Size(49, 17)
        Me.lSortBy.TabIndex = 120
        Me.lSortBy.Text = "Sort By:"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRefresh.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRefresh.Location = New System.Drawing.Point(672, 198)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRefresh.Size = New System.Drawing.Size(56, 21)
        Me.cmdRefresh.TabIndex = 118
        Me.cmdRefresh.Text = "Refresh"
        Me.cmdRefresh.UseVisualStyleBackColor = False
        '
        'cDocField
        '
        Me.cDocField.Default = "0; ""N""; 0; 127; 0"
        Me.cDocField.FieldName = """bunbound.docfield""; 300; 0; 20"
        Me.cDocField.Level = ""
        Me.cDocField.List = "N;No Filter,PROJECTID;PROJECTID,USER1;USER1,USER2;USER2,USER3;USER3,USER4;USER4" & _
            ",USER5;USER5,USER6;USER6,USER7;USER7,USER8;USER8"
        Me.cDocField.Location = New System.Drawing.Point(293, 198)
        Me.cDocField.Name = "cDocField"
        Me.cDocField.Size = New System.Drawing.Size(105, 21)
        Me.cDocField.TabIndex = 117
        '
        'cValue
        '
        Me.cValue.Default = ""
        Me.cValue.FieldName = """bunbound.value""; 350; 0; 30"
        Me.cValue.Level = ""
        Me.cValue.Location = New System.Drawing.Point(469, 198)
        Me.cValue.Mask = "MMMMMMMMMMMMMMMMMMMMMMMMMMMMMM"
        Me.cValue.Name = "cValue"
        Me.cValue.PV = """pjproj_scust"", ""bcustomer.custid""; 0; 0; 0; 0,"
        Me.cValue.Size = New System.Drawing.Size(194, 19)
        Me.cValue.TabIndex = 116
        Me.cValue.TextLength = 30
        '
        'cCompare
        '
        Me.cCompare.Default = "0; ""=""; 0; 127; 0"
        Me.cCompare.FieldName = """bunbound.compare""; 340; 0; 5"
        Me.cCompare.Level = ""
        Me.cCompare.List = "=;=,<;<,>;>,<>;<>,Like;Like"
        Me.cCompare.Location = New System.Drawing.Point(405, 198)
        Me.cCompare.Name = "cCompare"
        Me.cCompare.Size = New System.Drawing.Size(57, 21)
        Me.cCompare.TabIndex = 115
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(251, 202)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(41, 17)
        Me.Label34.TabIndex = 114
        Me.Label34.Text = "Filter:"
        '
        'fraInvoiceInfo
        '
        Me.fraInvoiceInfo.BackColor = System.Drawing.SystemColors.Control
        Me.fraInvoiceInfo.Controls.Add(Me.cProjectID)
        Me.fraInvoiceInfo.Controls.Add(Me.cbWriteOff)
        Me.fraInvoiceInfo.Controls.Add(Me.cmdPrintPreview)
        Me.fraInvoiceInfo.Controls.Add(Me.cOrigDocAmt_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cDocDate_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cBatSeq_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cPrintInvoice_1)
        Me.fraInvoiceInfo.Controls.Add(Me.cRefNbr_2)
        Me.fraInvoiceInfo.Controls.Add(Me.Spread1)
        Me.fraInvoiceInfo.Controls.Add(Me.cCustID_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cDocType_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cBatNbr_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cCPNYID_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cCuryDocBal_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cCustOrdNbr_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cDocBal_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cCuryOrigDocAmt_2)
        Me.fraInvoiceInfo.Controls.Add(Me.cCuryId)
        Me.fraInvoiceInfo.Controls.Add(Me.lProject)
        Me.fraInvoiceInfo.Controls.Add(Me.Label32)
        Me.fraInvoiceInfo.Controls.Add(Me.Label25)
        Me.fraInvoiceInfo.Controls.Add(Me.Label19)
        Me.fraInvoiceInfo.Controls.Add(Me.Label18)
        Me.fraInvoiceInfo.Controls.Add(Me.Label17)
        Me.fraInvoiceInfo.Controls.Add(Me.Label16)
        Me.fraInvoiceInfo.Controls.Add(Me.Label15)
        Me.fraInvoiceInfo.Controls.Add(Me.Label14)
        Me.fraInvoiceInfo.Controls.Add(Me.Label13)
        Me.fraInvoiceInfo.Controls.Add(Me.Label24)
        Me.fraInvoiceInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraInvoiceInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraInvoiceInfo.Location = New System.Drawing.Point(8, 14)
        Me.fraInvoiceInfo.Name = "fraInvoiceInfo"
        Me.fraInvoiceInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraInvoiceInfo.Size = New System.Drawing.Size(729, 180)
        Me.fraInvoiceInfo.TabIndex = 15
        Me.fraInvoiceInfo.TabStop = False
        Me.fraInvoiceInfo.Text = "Invoice Information"
        '
        'cProjectID
        '
        Me.cProjectID.Default = ""
        Me.cProjectID.Enabled = False
        Me.cProjectID.FieldClass = CType(111, Microsoft.Dynamics.SL.Controls.TextFieldClassConstants)
        Me.cProjectID.FieldName = """bardoc.projectid""; 0; 0; 0"
        Me.cProjectID.Heading = "ProjectID"
        Me.cProjectID.Level = "2"
        Me.cProjectID.Location = New System.Drawing.Point(296, 48)
        Me.cProjectID.Mask = "XXXXXXXXXXXXXXXX"
        Me.cProjectID.Name = "cProjectID"
        Me.cProjectID.Size = New System.Drawing.Size(97, 19)
        Me.cProjectID.TabIndex = 107
        Me.cProjectID.TextLength = 16
        '
        'cbWriteOff
        '
        Me.cbWriteOff.BackColor = System.Drawing.SystemColors.Control
        Me.cbWriteOff.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbWriteOff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWriteOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbWriteOff.Location = New System.Drawing.Point(304, 24)
        Me.cbWriteOff.Name = "cbWriteOff"
        Me.cbWriteOff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbWriteOff.Size = New System.Drawing.Size(73, 21)
        Me.cbWriteOff.TabIndex = 18
        Me.cbWriteOff.Text = "Write Off"
        Me.cbWriteOff.UseVisualStyleBackColor = False
        '
        'cmdPrintPreview
        '
        Me.cmdPrintPreview.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintPreview.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintPreview.Location = New System.Drawing.Point(232, 24)
        Me.cmdPrintPreview.Name = "cmdPrintPreview"
        Me.cmdPrintPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintPreview.Size = New System.Drawing.Size(73, 21)
        Me.cmdPrintPreview.TabIndex = 17
        Me.cmdPrintPreview.Text = "Preview"
        Me.cmdPrintPreview.UseVisualStyleBackColor = False
        '
        'cOrigDocAmt_2
        '
        Me.cOrigDocAmt_2.Default = ""
        Me.cOrigDocAmt_2.Enabled = False
        Me.cOrigDocAmt_2.FieldName = """bARDoc.OrigDocAmt""; 0; 0; 0"
        Me.cOrigDocAmt_2.Heading = "Original Amount"
        Me.cOrigDocAmt_2.Level = "2"
        Me.cOrigDocAmt_2.Location = New System.Drawing.Point(152, 120)
        Me.cOrigDocAmt_2.Name = "cOrigDocAmt_2"
        Me.cOrigDocAmt_2.Size = New System.Drawing.Size(121, 21)
        Me.cOrigDocAmt_2.TabIndex = 24
        Me.cOrigDocAmt_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cDocDate_2
        '
        Me.cDocDate_2.Enabled = False
        Me.cDocDate_2.FieldName = """bARDOC.DocDate""; 0; 0; 0"
        Me.cDocDate_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!)
        Me.cDocDate_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cDocDate_2.Heading = "Doc Date"
        Me.cDocDate_2.Level = "2"
        Me.cDocDate_2.Location = New System.Drawing.Point(152, 72)
        Me.cDocDate_2.Name = "cDocDate_2"
        Me.cDocDate_2.Size = New System.Drawing.Size(65, 18)
        Me.cDocDate_2.TabIndex = 22
        '
        'cBatSeq_2
        '
        Me.cBatSeq_2.Blankerr = True
        Me.cBatSeq_2.Default = ""
        Me.cBatSeq_2.FieldName = """bARDoc.BatSeq""; 0; 0; 0"
        Me.cBatSeq_2.Level = "2"
        Me.cBatSeq_2.Location = New System.Drawing.Point(368, 120)
        Me.cBatSeq_2.Max = 2147483647
        Me.cBatSeq_2.Min = -2147483648
        Me.cBatSeq_2.Name = "cBatSeq_2"
        Me.cBatSeq_2.Size = New System.Drawing.Size(25, 19)
        Me.cBatSeq_2.SpinIncrement = CType(0, Short)
        Me.cBatSeq_2.TabIndex = 32
        Me.cBatSeq_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cBatSeq_2.Visible = False
        '
        'cPrintInvoice_1
        '
        Me.cPrintInvoice_1.Default = ""
        Me.cPrintInvoice_1.FieldName = """bMyPrintInvoice.PrintInvoice""; 0; 1; 2"
        Me.cPrintInvoice_1.Heading = "Selected"
        Me.cPrintInvoice_1.Level = "2"
        Me.cPrintInvoice_1.Location = New System.Drawing.Point(255, 78)
        Me.cPrintInvoice_1.Name = "cPrintInvoice_1"
        Me.cPrintInvoice_1.Size = New System.Drawing.Size(93, 25)
        Me.cPrintInvoice_1.TabIndex = 16
        Me.cPrintInvoice_1.Text = "Select Invoice"
        '
        'cRefNbr_2
        '
        Me.cRefNbr_2.Blankerr = True
        Me.cRefNbr_2.Default = ""
        Me.cRefNbr_2.Enabled = False
        Me.cRefNbr_2.FieldName = """bArdoc.RefNbr""; 0; 0; 0"
        Me.cRefNbr_2.Heading = "Reference Nbr"
        Me.cRefNbr_2.Level = "2"
        Me.cRefNbr_2.Location = New System.Drawing.Point(152, 24)
        Me.cRefNbr_2.Mask = "XXXXXXXXXX"
        Me.cRefNbr_2.Name = "cRefNbr_2"
        Me.cRefNbr_2.Size = New System.Drawing.Size(73, 21)
        Me.cRefNbr_2.TabIndex = 20
        Me.cRefNbr_2.TextLength = 10
        '
        'Spread1
        '
        Me.Spread1.Location = New System.Drawing.Point(43, 140)
        Me.Spread1.Name = "Spread1"
        Me.Spread1.OcxState = CType(resources.GetObject("Spread1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Spread1.Size = New System.Drawing.Size(49, 25)
        Me.Spread1.SetSLDBNav(Me.Spread1, resources.GetString("Spread1.SLDBNav"))
        Me.Spread1.TabIndex = 19
        '
        'cCustID_2
        '
        Me.cCustID_2.Blankerr = True
        Me.cCustID_2.Default = ""
        Me.cCustID_2.Enabled = False
        Me.cCustID_2.FieldName = """bArdoc.CustID""; 0; 0; 0"
        Me.cCustID_2.Level = "2"
        Me.cCustID_2.Location = New System.Drawing.Point(264, 120)
        Me.cCustID_2.Mask = "XXXXXXXXXXXXXXX"
        Me.cCustID_2.Name = "cCustID_2"
        Me.cCustID_2.Size = New System.Drawing.Size(57, 19)
        Me.cCustID_2.TabIndex = 30
        Me.cCustID_2.TextLength = 15
        Me.cCustID_2.Visible = False
        '
        'cDocType_2
        '
        Me.cDocType_2.Blankerr = True
        Me.cDocType_2.Default = ""
        Me.cDocType_2.Enabled = False
        Me.cDocType_2.FieldName = """bArdoc.DocType""; 0; 0; 0"
        Me.cDocType_2.Heading = "Doc Type"
        Me.cDocType_2.Level = "2"
        Me.cDocType_2.Location = New System.Drawing.Point(151, 97)
        Me.cDocType_2.Mask = "XX"
        Me.cDocType_2.Name = "cDocType_2"
        Me.cDocType_2.Size = New System.Drawing.Size(33, 21)
        Me.cDocType_2.TabIndex = 23
        Me.cDocType_2.TextLength = 2
        '
        'cBatNbr_2
        '
        Me.cBatNbr_2.Blankerr = True
        Me.cBatNbr_2.Default = ""
        Me.cBatNbr_2.Enabled = False
        Me.cBatNbr_2.FieldName = """bArdoc.BatNbr""; 0; 0; 0"
        Me.cBatNbr_2.Level = "2"
        Me.cBatNbr_2.Location = New System.Drawing.Point(328, 120)
        Me.cBatNbr_2.Mask = "XXXXXXXXXX"
        Me.cBatNbr_2.Name = "cBatNbr_2"
        Me.cBatNbr_2.Size = New System.Drawing.Size(33, 19)
        Me.cBatNbr_2.TabIndex = 31
        Me.cBatNbr_2.TextLength = 10
        Me.cBatNbr_2.Visible = False
        '
        'cCPNYID_2
        '
        Me.cCPNYID_2.Default = ""
        Me.cCPNYID_2.Enabled = False
        Me.cCPNYID_2.FieldName = """bArdoc.CPNYID""; 0; 0; 0"
        Me.cCPNYID_2.Heading = "Company ID"
        Me.cCPNYID_2.Level = "2"
        Me.cCPNYID_2.Location = New System.Drawing.Point(152, 48)
        Me.cCPNYID_2.Mask = "XXXXXXXXXX"
        Me.cCPNYID_2.Name = "cCPNYID_2"
        Me.cCPNYID_2.Size = New System.Drawing.Size(57, 21)
        Me.cCPNYID_2.TabIndex = 21
        Me.cCPNYID_2.TextLength = 10
        '
        'cCuryDocBal_2
        '
        Me.cCuryDocBal_2.Default = ""
        Me.cCuryDocBal_2.Enabled = False
        Me.cCuryDocBal_2.FieldName = """bARDoc.CuryDocBal""; 0; 0; 0"
        Me.cCuryDocBal_2.Heading = "Cury Doc Balance"
        Me.cCuryDocBal_2.Level = "2"
        Me.cCuryDocBal_2.Location = New System.Drawing.Point(577, 101)
        Me.cCuryDocBal_2.Name = "cCuryDocBal_2"
        Me.cCuryDocBal_2.Size = New System.Drawing.Size(121, 21)
        Me.cCuryDocBal_2.TabIndex = 28
        Me.cCuryDocBal_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cCustOrdNbr_2
        '
        Me.cCustOrdNbr_2.Default = ""
        Me.cCustOrdNbr_2.Enabled = False
        Me.cCustOrdNbr_2.FieldName = """bArdoc.CustOrdNbr""; 0; 0; 0"
        Me.cCustOrdNbr_2.Heading = "PO Nbr (Customer)"
        Me.cCustOrdNbr_2.Level = "2"
        Me.cCustOrdNbr_2.Location = New System.Drawing.Point(577, 129)
        Me.cCustOrdNbr_2.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cCustOrdNbr_2.Name = "cCustOrdNbr_2"
        Me.cCustOrdNbr_2.Size = New System.Drawing.Size(121, 21)
        Me.cCustOrdNbr_2.TabIndex = 29
        Me.cCustOrdNbr_2.TextLength = 25
        '
        'cDocBal_2
        '
        Me.cDocBal_2.Default = ""
        Me.cDocBal_2.Enabled = False
        Me.cDocBal_2.FieldName = """bARDoc.DocBal""; 0; 0; 0"
        Me.cDocBal_2.Heading = "Document Balance"
        Me.cDocBal_2.Level = "2"
        Me.cDocBal_2.Location = New System.Drawing.Point(577, 74)
        Me.cDocBal_2.Name = "cDocBal_2"
        Me.cDocBal_2.Size = New System.Drawing.Size(121, 21)
        Me.cDocBal_2.TabIndex = 27
        Me.cDocBal_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cCuryOrigDocAmt_2
        '
        Me.cCuryOrigDocAmt_2.Default = ""
        Me.cCuryOrigDocAmt_2.Enabled = False
        Me.cCuryOrigDocAmt_2.FieldName = """bARDoc.CuryOrigDocAmt""; 0; 0; 0"
        Me.cCuryOrigDocAmt_2.Heading = "Cury Orig Amount"
        Me.cCuryOrigDocAmt_2.Level = "2"
        Me.cCuryOrigDocAmt_2.Location = New System.Drawing.Point(577, 22)
        Me.cCuryOrigDocAmt_2.Name = "cCuryOrigDocAmt_2"
        Me.cCuryOrigDocAmt_2.Size = New System.Drawing.Size(121, 21)
        Me.cCuryOrigDocAmt_2.TabIndex = 25
        Me.cCuryOrigDocAmt_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cCuryId
        '
        Me.cCuryId.Default = ""
        Me.cCuryId.Enabled = False
        Me.cCuryId.FieldName = """bArdoc.CuryId""; 0; 0; 0"
        Me.cCuryId.Heading = "CuryId"
        Me.cCuryId.Level = "2"
        Me.cCuryId.Location = New System.Drawing.Point(577, 48)
        Me.cCuryId.Mask = "XXXX"
        Me.cCuryId.Name = "cCuryId"
        Me.cCuryId.Size = New System.Drawing.Size(48, 21)
        Me.cCuryId.TabIndex = 26
        Me.cCuryId.TextLength = 4
        '
        'lProject
        '
        Me.lProject.BackColor = System.Drawing.SystemColors.Control
        Me.lProject.Cursor = System.Windows.Forms.Cursors.Default
        Me.lProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lProject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lProject.Location = New System.Drawing.Point(240, 48)
        Me.lProject.Name = "lProject"
        Me.lProject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lProject.Size = New System.Drawing.Size(41, 17)
        Me.lProject.TabIndex = 108
        Me.lProject.Text = "Project:"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(413, 50)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(97, 17)
        Me.Label32.TabIndex = 103
        Me.Label32.Text = "Cury Id:"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(413, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(130, 17)
        Me.Label25.TabIndex = 91
        Me.Label25.Text = "Cury Original Amount:"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(413, 131)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(97, 17)
        Me.Label19.TabIndex = 79
        Me.Label19.Text = "PO Nbr (Customer):"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(413, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(105, 17)
        Me.Label18.TabIndex = 77
        Me.Label18.Text = "Document Balance:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(40, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(81, 17)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "Original Amount:"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(40, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(81, 17)
        Me.Label16.TabIndex = 74
        Me.Label16.Text = "Doc Type:"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(40, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(81, 17)
        Me.Label15.TabIndex = 73
        Me.Label15.Text = "Doc Date:"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(40, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(81, 17)
        Me.Label14.TabIndex = 71
        Me.Label14.Text = "Company ID:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(40, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(81, 17)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "Reference Nbr:"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(413, 103)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(128, 17)
        Me.Label24.TabIndex = 90
        Me.Label24.Text = "Cury Document Balance:"
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me.Frame2)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(737, 222)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "Note/Action Information"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cCrtd_DateTime_1)
        Me.Frame2.Controls.Add(Me.cStatus_1)
        Me.Frame2.Controls.Add(Me.Spread2)
        Me.Frame2.Controls.Add(Me.cNoteText_1)
        Me.Frame2.Controls.Add(Me.cNoteLineNbr_1)
        Me.Frame2.Controls.Add(Me.cCustId_1)
        Me.Frame2.Controls.Add(Me.cCrtd_User_1)
        Me.Frame2.Controls.Add(Me.cNRefNbr_1)
        Me.Frame2.Controls.Add(Me.cNContactID_1)
        Me.Frame2.Controls.Add(Me.cActionID_1)
        Me.Frame2.Controls.Add(Me.cActionDesc_1)
        Me.Frame2.Controls.Add(Me.cNextActionDte_1)
        Me.Frame2.Controls.Add(Me.cActionStatus_1)
        Me.Frame2.Controls.Add(Me.Label31)
        Me.Frame2.Controls.Add(Me.Label30)
        Me.Frame2.Controls.Add(Me.Label29)
        Me.Frame2.Controls.Add(Me.Label28)
        Me.Frame2.Controls.Add(Me.Label27)
        Me.Frame2.Controls.Add(Me.Label23)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame2.Location = New System.Drawing.Point(8, 1)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(729, 218)
        Me.Frame2.TabIndex = 33
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Note Information"
        '
        'cCrtd_DateTime_1
        '
        Me.cCrtd_DateTime_1.Enabled = False
        Me.cCrtd_DateTime_1.FieldName = """bXCollectorNotes.Crtd_DateTime""; 0; 0; 0"
        Me.cCrtd_DateTime_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!)
        Me.cCrtd_DateTime_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cCrtd_DateTime_1.Heading = "Date"
        Me.cCrtd_DateTime_1.Level = "1"
        Me.cCrtd_DateTime_1.Location = New System.Drawing.Point(80, 16)
        Me.cCrtd_DateTime_1.Name = "cCrtd_DateTime_1"
        Me.cCrtd_DateTime_1.Size = New System.Drawing.Size(65, 18)
        Me.cCrtd_DateTime_1.TabIndex = 35
        '
        'cStatus_1
        '
        Me.cStatus_1.Default = ""
        Me.cStatus_1.FieldName = """bXCollectorNotes.Status""; 0; 0; 0"
        Me.cStatus_1.Heading = "Status"
        Me.cStatus_1.Level = "1"
        Me.cStatus_1.List = "O;Open,C;Closed"
        Me.cStatus_1.Location = New System.Drawing.Point(80, 136)
        Me.cStatus_1.Name = "cStatus_1"
        Me.cStatus_1.Size = New System.Drawing.Size(73, 21)
        Me.cStatus_1.TabIndex = 40
        '
        'Spread2
        '
        Me.Spread2.Location = New System.Drawing.Point(376, 128)
        Me.Spread2.Name = "Spread2"
        Me.Spread2.OcxState = CType(resources.GetObject("Spread2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Spread2.Size = New System.Drawing.Size(49, 25)
        Me.Spread2.SetSLDBNav(Me.Spread2, """XCollectorNotes_Status"", ""bCustomer.CustID""; 0; 0; 0; 0, ""bUnbound.NoteOpt""; 0; 0; 1"& _
                "; 0, ""bunbound.RefNbr""; 6; 0; 10; 0, ""bXCollectorNotes.NoteLineNbr""; 0; 0; 0; 1,")
        Me.Spread2.TabIndex = 34
        '
        'cNoteText_1
        '
        Me.cNoteText_1.Default = ""
        Me.cNoteText_1.Enabled = False
        Me.cNoteText_1.FieldName = """bXCollectorNotes.notetext1""; 0; 0; 0"
        Me.cNoteText_1.Heading = "Note"
        Me.cNoteText_1.Level = "1"
        Me.cNoteText_1.Location = New System.Drawing.Point(80, 112)
        Me.cNoteText_1.Mask = resources.GetString("cNoteText_1.Mask")
        Me.cNoteText_1.Name = "cNoteText_1"
        Me.cNoteText_1.Size = New System.Drawing.Size(481, 21)
        Me.cNoteText_1.TabIndex = 39
        Me.cNoteText_1.TextLength = 255
        '
        'cNoteLineNbr_1
        '
        Me.cNoteLineNbr_1.Blankerr = True
        Me.cNoteLineNbr_1.Default = ""
        Me.cNoteLineNbr_1.Enabled = False
        Me.cNoteLineNbr_1.FieldName = """bXCollectorNotes.notelinenbr""; 0; 0; 0"
        Me.cNoteLineNbr_1.Level = "1"
        Me.cNoteLineNbr_1.Location = New System.Drawing.Point(280, 136)
        Me.cNoteLineNbr_1.Mask = "XXXXXXXXXX"
        Me.cNoteLineNbr_1.Name = "cNoteLineNbr_1"
        Me.cNoteLineNbr_1.Size = New System.Drawing.Size(65, 21)
        Me.cNoteLineNbr_1.TabIndex = 42
        Me.cNoteLineNbr_1.TextLength = 10
        Me.cNoteLineNbr_1.Visible = False
        '
        'cCustId_1
        '
        Me.cCustId_1.Blankerr = True
        Me.cCustId_1.Default = ""
        Me.cCustId_1.Enabled = False
        Me.cCustId_1.FieldName = """bXCollectorNotes.custid""; 0; 0; 0"
        Me.cCustId_1.Level = "1"
        Me.cCustId_1.Location = New System.Drawing.Point(184, 136)
        Me.cCustId_1.Mask = "XXXXXXXXXXXXXXX"
        Me.cCustId_1.Name = "cCustId_1"
        Me.cCustId_1.Size = New System.Drawing.Size(65, 21)
        Me.cCustId_1.TabIndex = 41
        Me.cCustId_1.TextLength = 15
        Me.cCustId_1.Visible = False
        '
        'cCrtd_User_1
        '
        Me.cCrtd_User_1.Default = ""
        Me.cCrtd_User_1.Enabled = False
        Me.cCrtd_User_1.FieldName = """bXCollectorNotes.crtd_user""; 0; 0; 0"
        Me.cCrtd_User_1.Heading = "User"
        Me.cCrtd_User_1.Level = "1"
        Me.cCrtd_User_1.Location = New System.Drawing.Point(80, 40)
        Me.cCrtd_User_1.Mask = "XXXXXXXXXX"
        Me.cCrtd_User_1.Name = "cCrtd_User_1"
        Me.cCrtd_User_1.Size = New System.Drawing.Size(73, 21)
        Me.cCrtd_User_1.TabIndex = 36
        Me.cCrtd_User_1.TextLength = 10
        '
        'cNRefNbr_1
        '
        Me.cNRefNbr_1.Default = ""
        Me.cNRefNbr_1.Enabled = False
        Me.cNRefNbr_1.FieldName = """bXCollectorNotes.RefNbr""; 0; 0; 0"
        Me.cNRefNbr_1.Heading = "RefNbr"
        Me.cNRefNbr_1.Level = "1"
        Me.cNRefNbr_1.Location = New System.Drawing.Point(80, 64)
        Me.cNRefNbr_1.Mask = "XXXXXXXXXX"
        Me.cNRefNbr_1.Name = "cNRefNbr_1"
        Me.cNRefNbr_1.Size = New System.Drawing.Size(73, 21)
        Me.cNRefNbr_1.TabIndex = 37
        Me.cNRefNbr_1.TextLength = 10
        '
        'cNContactID_1
        '
        Me.cNContactID_1.Default = ""
        Me.cNContactID_1.Enabled = False
        Me.cNContactID_1.FieldName = """bXCollectorNotes.ContactID""; 0; 0; 0"
        Me.cNContactID_1.Heading = "Contact"
        Me.cNContactID_1.Level = "1"
        Me.cNContactID_1.Location = New System.Drawing.Point(80, 88)
        Me.cNContactID_1.Mask = "XXXXXXXXXX"
        Me.cNContactID_1.Name = "cNContactID_1"
        Me.cNContactID_1.Size = New System.Drawing.Size(73, 21)
        Me.cNContactID_1.TabIndex = 38
        Me.cNContactID_1.TextLength = 10
        '
        'cActionID_1
        '
        Me.cActionID_1.Default = ""
        Me.cActionID_1.Enabled = False
        Me.cActionID_1.FieldName = """bXCollectorNotes.ActionID""; 0; 0; 0"
        Me.cActionID_1.Heading = "Action ID"
        Me.cActionID_1.Level = "1"
        Me.cActionID_1.Location = New System.Drawing.Point(488, 16)
        Me.cActionID_1.Mask = "XXXXXXXXXX"
        Me.cActionID_1.Name = "cActionID_1"
        Me.cActionID_1.Size = New System.Drawing.Size(73, 21)
        Me.cActionID_1.TabIndex = 95
        Me.cActionID_1.TextLength = 10
        '
        'cActionDesc_1
        '
        Me.cActionDesc_1.Default = ""
        Me.cActionDesc_1.Enabled = False
        Me.cActionDesc_1.FieldName = """bXCollectorNotes.ActionDesc""; 0; 0; 0"
        Me.cActionDesc_1.Heading = "Action Description"
        Me.cActionDesc_1.Level = "1"
        Me.cActionDesc_1.Location = New System.Drawing.Point(488, 64)
        Me.cActionDesc_1.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cActionDesc_1.Name = "cActionDesc_1"
        Me.cActionDesc_1.Size = New System.Drawing.Size(217, 21)
        Me.cActionDesc_1.TabIndex = 97
        Me.cActionDesc_1.TextLength = 60
        '
        'cNextActionDte_1
        '
        Me.cNextActionDte_1.Enabled = False
        Me.cNextActionDte_1.FieldName = """bXCollectorNotes.NextActionDte""; 0; 0; 0"
        Me.cNextActionDte_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!)
        Me.cNextActionDte_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cNextActionDte_1.Heading = "Next Contact Date"
        Me.cNextActionDte_1.Level = "1"
        Me.cNextActionDte_1.Location = New System.Drawing.Point(488, 40)
        Me.cNextActionDte_1.Name = "cNextActionDte_1"
        Me.cNextActionDte_1.Size = New System.Drawing.Size(65, 18)
        Me.cNextActionDte_1.TabIndex = 99
        '
        'cActionStatus_1
        '
        Me.cActionStatus_1.Default = ""
        Me.cActionStatus_1.FieldName = """bXCollectorNotes.ActionStatus""; 0; 0; 0"
        Me.cActionStatus_1.Heading = "Action Status"
        Me.cActionStatus_1.Level = "1"
        Me.cActionStatus_1.List = "O;Open,C;Complete"
        Me.cActionStatus_1.Location = New System.Drawing.Point(488, 88)
        Me.cActionStatus_1.Name = "cActionStatus_1"
        Me.cActionStatus_1.Size = New System.Drawing.Size(73, 21)
        Me.cActionStatus_1.TabIndex = 101
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(376, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(105, 17)
        Me.Label31.TabIndex = 102
        Me.Label31.Text = "Action Status:"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(376, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(97, 17)
        Me.Label30.TabIndex = 100
        Me.Label30.Text = "Next Contact Date:"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(376, 64)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(97, 17)
        Me.Label29.TabIndex = 98
        Me.Label29.Text = "Action Description:"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(376, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(57, 17)
        Me.Label28.TabIndex = 96
        Me.Label28.Text = "Action ID:"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(16, 88)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(57, 17)
        Me.Label27.TabIndex = 93
        Me.Label27.Text = "Contact:"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(16, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(57, 17)
        Me.Label23.TabIndex = 88
        Me.Label23.Text = "RefNbr:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(41, 17)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Date:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(73, 17)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "UserID:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Status:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Note:"
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.Controls.Add(Me.Frame3)
        Me._SSTab1_TabPage2.Controls.Add(Me.Frame4)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(737, 222)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = "View Options"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cNoteView_1)
        Me.Frame3.Controls.Add(Me.cNoteView_0)
        Me.Frame3.Controls.Add(Me.cNoteView_2)
        Me.Frame3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame3.Location = New System.Drawing.Point(25, 17)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(188, 155)
        Me.Frame3.TabIndex = 55
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Note View Options"
        '
        'cNoteView_1
        '
        Me.cNoteView_1.Default = ""
        Me.cNoteView_1.FieldName = ""
        Me.cNoteView_1.Level = ""
        Me.cNoteView_1.Location = New System.Drawing.Point(16, 80)
        Me.cNoteView_1.Name = "cNoteView_1"
        Me.cNoteView_1.Size = New System.Drawing.Size(153, 19)
        Me.cNoteView_1.TabIndex = 57
        Me.cNoteView_1.Text = "All Notes"
        Me.cNoteView_1.TrueText = "%"
        '
        'cNoteView_0
        '
        Me.cNoteView_0.Default = "0; ""O""; 0; 127; 0"
        Me.cNoteView_0.FieldName = """bUnbound.NoteOpt""; 0; 0; 1"
        Me.cNoteView_0.Level = ""
        Me.cNoteView_0.Location = New System.Drawing.Point(16, 30)
        Me.cNoteView_0.Name = "cNoteView_0"
        Me.cNoteView_0.Size = New System.Drawing.Size(129, 19)
        Me.cNoteView_0.TabIndex = 56
        Me.cNoteView_0.Text = "Open Notes"
        Me.cNoteView_0.TrueText = "O"
        '
        'cNoteView_2
        '
        Me.cNoteView_2.Default = ""
        Me.cNoteView_2.FieldName = ""
        Me.cNoteView_2.Level = ""
        Me.cNoteView_2.Location = New System.Drawing.Point(16, 55)
        Me.cNoteView_2.Name = "cNoteView_2"
        Me.cNoteView_2.Size = New System.Drawing.Size(166, 19)
        Me.cNoteView_2.TabIndex = 87
        Me.cNoteView_2.Text = "All Notes Related To Selected Invoice"
        Me.cNoteView_2.TrueText = "R"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.chkMultiCurr)
        Me.Frame4.Controls.Add(Me.cDocView_1)
        Me.Frame4.Controls.Add(Me.cDocView_0)
        Me.Frame4.Controls.Add(Me.cIncludeApps)
        Me.Frame4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame4.Location = New System.Drawing.Point(222, 17)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(513, 155)
        Me.Frame4.TabIndex = 59
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Document View Options"
        '
        'chkMultiCurr
        '
        Me.chkMultiCurr.Default = "0; ""0""; 0; 127; 0"
        Me.chkMultiCurr.FieldName = """bUnbound.MCAmounts""; 26; 1; 2"
        Me.chkMultiCurr.Level = ""
        Me.chkMultiCurr.Location = New System.Drawing.Point(337, 16)
        Me.chkMultiCurr.Name = "chkMultiCurr"
        Me.chkMultiCurr.Size = New System.Drawing.Size(172, 23)
        Me.chkMultiCurr.TabIndex = 89
        Me.chkMultiCurr.Text = "Display Multicurrency Amounts"
        '
        'cDocView_1
        '
        Me.cDocView_1.Default = ""
        Me.cDocView_1.FieldName = ""
        Me.cDocView_1.Level = ""
        Me.cDocView_1.Location = New System.Drawing.Point(13, 58)
        Me.cDocView_1.Name = "cDocView_1"
        Me.cDocView_1.Size = New System.Drawing.Size(185, 19)
        Me.cDocView_1.TabIndex = 61
        Me.cDocView_1.Text = "All Documents"
        Me.cDocView_1.TrueText = "A"
        '
        'cDocView_0
        '
        Me.cDocView_0.Default = "0; ""O""; 0; 127; 0"
        Me.cDocView_0.FieldName = """bUnbound.DocOpt""; 2; 0; 1"
        Me.cDocView_0.Level = ""
        Me.cDocView_0.Location = New System.Drawing.Point(14, 32)
        Me.cDocView_0.Name = "cDocView_0"
        Me.cDocView_0.Size = New System.Drawing.Size(185, 19)
        Me.cDocView_0.TabIndex = 60
        Me.cDocView_0.Text = "Open Documents Only"
        Me.cDocView_0.TrueText = "O"
        '
        'cIncludeApps
        '
        Me.cIncludeApps.Default = "0; ""0""; 0; 127; 0"
        Me.cIncludeApps.FieldName = """bUnbound.IncludeApps""; 4; 1; 2"
        Me.cIncludeApps.Level = ""
        Me.cIncludeApps.Location = New System.Drawing.Point(337, 36)
        Me.cIncludeApps.Name = "cIncludeApps"
        Me.cIncludeApps.Size = New System.Drawing.Size(145, 25)
        Me.cIncludeApps.TabIndex = 58
        Me.cIncludeApps.Text = "Include Applications"
        Me.cIncludeApps.Visible = False
        '
        'fraGenInfo
        '
        Me.fraGenInfo.BackColor = System.Drawing.SystemColors.Control
        Me.fraGenInfo.Controls.Add(Me.cmdContacts)
        Me.fraGenInfo.Controls.Add(Me.cName)
        Me.fraGenInfo.Controls.Add(Me.cCurrBal)
        Me.fraGenInfo.Controls.Add(Me.cCustID)
        Me.fraGenInfo.Controls.Add(Me.cmdCustMaint)
        Me.fraGenInfo.Controls.Add(Me.cAgeBal00)
        Me.fraGenInfo.Controls.Add(Me.cAgeBal01)
        Me.fraGenInfo.Controls.Add(Me.cAgeBal02)
        Me.fraGenInfo.Controls.Add(Me.cAgeBal03)
        Me.fraGenInfo.Controls.Add(Me.cAgeBal04)
        Me.fraGenInfo.Controls.Add(Me.cAttn)
        Me.fraGenInfo.Controls.Add(Me.cPhone)
        Me.fraGenInfo.Controls.Add(Me.cAvgDaysToPay)
        Me.fraGenInfo.Controls.Add(Me.cContactID_0)
        Me.fraGenInfo.Controls.Add(Me.Label26)
        Me.fraGenInfo.Controls.Add(Me.Label20)
        Me.fraGenInfo.Controls.Add(Me.Label22)
        Me.fraGenInfo.Controls.Add(Me.Label21)
        Me.fraGenInfo.Controls.Add(Me.Label12)
        Me.fraGenInfo.Controls.Add(Me.Label11)
        Me.fraGenInfo.Controls.Add(Me.Label10)
        Me.fraGenInfo.Controls.Add(Me.Label9)
        Me.fraGenInfo.Controls.Add(Me.Label8)
        Me.fraGenInfo.Controls.Add(Me.Label3)
        Me.fraGenInfo.Controls.Add(Me.Label1)
        Me.fraGenInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraGenInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraGenInfo.Location = New System.Drawing.Point(8, 0)
        Me.fraGenInfo.Name = "fraGenInfo"
        Me.fraGenInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraGenInfo.Size = New System.Drawing.Size(745, 89)
        Me.fraGenInfo.TabIndex = 0
        Me.fraGenInfo.TabStop = False
        Me.fraGenInfo.Text = "Customer Information"
        '
        'cmdContacts
        '
        Me.cmdContacts.BackColor = System.Drawing.SystemColors.Control
        Me.cmdContacts.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdContacts.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContacts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdContacts.Location = New System.Drawing.Point(72, 64)
        Me.cmdContacts.Name = "cmdContacts"
        Me.cmdContacts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdContacts.Size = New System.Drawing.Size(57, 21)
        Me.cmdContacts.TabIndex = 104
        Me.cmdContacts.Text = "Contacts"
        Me.cmdContacts.UseVisualStyleBackColor = False
        '
        'cName
        '
        Me.cName.Default = ""
        Me.cName.Enabled = False
        Me.cName.FieldName = """bUnboundcontact.Name""; 60; 0; 30"
        Me.cName.Location = New System.Drawing.Point(208, 16)
        Me.cName.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cName.Name = "cName"
        Me.cName.Size = New System.Drawing.Size(161, 21)
        Me.cName.TabIndex = 5
        Me.cName.TextLength = 30
        '
        'cCurrBal
        '
        Me.cCurrBal.Default = ""
        Me.cCurrBal.Enabled = False
        Me.cCurrBal.FieldName = """bMyar_balances.currbal""; 40; 2; 8"
        Me.cCurrBal.Location = New System.Drawing.Point(493, 14)
        Me.cCurrBal.Name = "cCurrBal"
        Me.cCurrBal.Size = New System.Drawing.Size(89, 21)
        Me.cCurrBal.TabIndex = 8
        Me.cCurrBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cCustID
        '
        Me.cCustID.Default = "0; ""<SELECT>""; 0; 127; 0"
        Me.cCustID.FieldClass = CType(3, Microsoft.Dynamics.SL.Controls.TextFieldClassConstants)
        Me.cCustID.FieldName = """bCustomer.custid""; 0; 0; 0"
        Me.cCustID.Level = "0,k"
        Me.cCustID.Location = New System.Drawing.Point(62, 16)
        Me.cCustID.Mask = "XXXXXXXXXXXXXXX"
        Me.cCustID.Name = "cCustID"
        Me.cCustID.PV = """Customer_All"","
        Me.cCustID.Size = New System.Drawing.Size(68, 21)
        Me.cCustID.TabIndex = 1
        Me.cCustID.TextLength = 15
        '
        'cmdCustMaint
        '
        Me.cmdCustMaint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCustMaint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCustMaint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustMaint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCustMaint.Location = New System.Drawing.Point(8, 64)
        Me.cmdCustMaint.Name = "cmdCustMaint"
        Me.cmdCustMaint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCustMaint.Size = New System.Drawing.Size(57, 21)
        Me.cmdCustMaint.TabIndex = 3
        Me.cmdCustMaint.Text = "Cust Mnt"
        Me.cmdCustMaint.UseVisualStyleBackColor = False
        '
        'cAgeBal00
        '
        Me.cAgeBal00.Default = ""
        Me.cAgeBal00.Enabled = False
        Me.cAgeBal00.FieldName = """bMyar_balances.AgeBal00""; 0; 2; 8"
        Me.cAgeBal00.Location = New System.Drawing.Point(493, 38)
        Me.cAgeBal00.Name = "cAgeBal00"
        Me.cAgeBal00.Size = New System.Drawing.Size(89, 21)
        Me.cAgeBal00.TabIndex = 9
        Me.cAgeBal00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cAgeBal01
        '
        Me.cAgeBal01.Default = ""
        Me.cAgeBal01.Enabled = False
        Me.cAgeBal01.FieldName = """bMyar_balances.AgeBal01""; 8; 2; 8"
        Me.cAgeBal01.Location = New System.Drawing.Point(493, 62)
        Me.cAgeBal01.Name = "cAgeBal01"
        Me.cAgeBal01.Size = New System.Drawing.Size(89, 21)
        Me.cAgeBal01.TabIndex = 10
        Me.cAgeBal01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cAgeBal02
        '
        Me.cAgeBal02.Default = ""
        Me.cAgeBal02.Enabled = False
        Me.cAgeBal02.FieldName = """bMyar_balances.AgeBal02""; 16; 2; 8"
        Me.cAgeBal02.Location = New System.Drawing.Point(648, 13)
        Me.cAgeBal02.Name = "cAgeBal02"
        Me.cAgeBal02.Size = New System.Drawing.Size(89, 21)
        Me.cAgeBal02.TabIndex = 11
        Me.cAgeBal02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cAgeBal03
        '
        Me.cAgeBal03.Default = ""
        Me.cAgeBal03.Enabled = False
        Me.cAgeBal03.FieldName = """bMyar_balances.AgeBal03""; 24; 2; 8"
        Me.cAgeBal03.Location = New System.Drawing.Point(648, 37)
        Me.cAgeBal03.Name = "cAgeBal03"
        Me.cAgeBal03.Size = New System.Drawing.Size(89, 21)
        Me.cAgeBal03.TabIndex = 12
        Me.cAgeBal03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cAgeBal04
        '
        Me.cAgeBal04.Default = ""
        Me.cAgeBal04.Enabled = False
        Me.cAgeBal04.FieldName = """bMyar_balances.agebal04""; 32; 2; 8"
        Me.cAgeBal04.Location = New System.Drawing.Point(648, 62)
        Me.cAgeBal04.Name = "cAgeBal04"
        Me.cAgeBal04.Size = New System.Drawing.Size(89, 21)
        Me.cAgeBal04.TabIndex = 13
        Me.cAgeBal04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cAttn
        '
        Me.cAttn.Default = ""
        Me.cAttn.Enabled = False
        Me.cAttn.FieldName = """bUnboundcontact.Attn""; 0; 0; 30"
        Me.cAttn.Location = New System.Drawing.Point(208, 40)
        Me.cAttn.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cAttn.Name = "cAttn"
        Me.cAttn.Size = New System.Drawing.Size(161, 21)
        Me.cAttn.TabIndex = 6
        Me.cAttn.TextLength = 30
        '
        'cPhone
        '
        Me.cPhone.Default = ""
        Me.cPhone.Enabled = False
        Me.cPhone.FieldName = """bUnboundcontact.Phone""; 120; 0; 30"
        Me.cPhone.Location = New System.Drawing.Point(208, 64)
        Me.cPhone.Mask = "(999) 999-9999 9999"
        Me.cPhone.Name = "cPhone"
        Me.cPhone.Size = New System.Drawing.Size(161, 21)
        Me.cPhone.TabIndex = 7
        Me.cPhone.TextLength = 19
        '
        'cAvgDaysToPay
        '
        Me.cAvgDaysToPay.DecimalPlaces = 0
        Me.cAvgDaysToPay.Default = ""
        Me.cAvgDaysToPay.Enabled = False
        Me.cAvgDaysToPay.FieldName = """bMyar_balances.avgdaystopay""; 48; 2; 8"
        Me.cAvgDaysToPay.Location = New System.Drawing.Point(376, 16)
        Me.cAvgDaysToPay.Name = "cAvgDaysToPay"
        Me.cAvgDaysToPay.Size = New System.Drawing.Size(33, 21)
        Me.cAvgDaysToPay.TabIndex = 86
        Me.cAvgDaysToPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cContactID_0
        '
        Me.cContactID_0.Default = ""
        Me.cContactID_0.FieldName = """bUnbound.ContactID""; 28; 0; 10"
        Me.cContactID_0.Location = New System.Drawing.Point(62, 40)
        Me.cContactID_0.Mask = "UUUUUUUUUU"
        Me.cContactID_0.Name = "cContactID_0"
        Me.cContactID_0.PV = """XNoteContact_CustID_ContactID"", ""bcustomer.custid""; 0; 0; 0; 0,"
        Me.cContactID_0.Size = New System.Drawing.Size(68, 21)
        Me.cContactID_0.TabIndex = 2
        Me.cContactID_0.TextLength = 10
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(8, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(49, 17)
        Me.Label26.TabIndex = 92
        Me.Label26.Text = "Contact:"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(136, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(65, 17)
        Me.Label20.TabIndex = 83
        Me.Label20.Text = "Name/Days:"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(136, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(33, 17)
        Me.Label22.TabIndex = 82
        Me.Label22.Text = "Phone:"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(136, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(33, 17)
        Me.Label21.TabIndex = 81
        Me.Label21.Text = "Attn:"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(588, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(54, 17)
        Me.Label12.TabIndex = 68
        Me.Label12.Text = "Over 90:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(588, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(54, 17)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "61 To 90:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(588, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(54, 17)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "31 To 60:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(419, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(68, 17)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "1 To 30:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(429, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(58, 17)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "Current:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(446, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(41, 17)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Total:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label1.Size = New System.Drawing.Size(57, 17)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Customer:"
        '
        'fraQuantities
        '
        Me.fraQuantities.BackColor = System.Drawing.SystemColors.Control
        Me.fraQuantities.Controls.Add(Me.txtNewNote)
        Me.fraQuantities.Controls.Add(Me.lblLastTareDte)
        Me.fraQuantities.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraQuantities.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraQuantities.Location = New System.Drawing.Point(8, 471)
        Me.fraQuantities.Name = "fraQuantities"
        Me.fraQuantities.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraQuantities.Size = New System.Drawing.Size(553, 101)
        Me.fraQuantities.TabIndex = 70
        Me.fraQuantities.TabStop = False
        Me.fraQuantities.Text = "New Note"
        '
        'txtNewNote
        '
        Me.txtNewNote.AcceptsReturn = True
        Me.txtNewNote.BackColor = System.Drawing.SystemColors.Window
        Me.txtNewNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNewNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewNote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNewNote.Location = New System.Drawing.Point(8, 16)
        Me.txtNewNote.MaxLength = 2040
        Me.txtNewNote.Multiline = True
        Me.txtNewNote.Name = "txtNewNote"
        Me.txtNewNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNewNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNewNote.Size = New System.Drawing.Size(537, 79)
        Me.txtNewNote.TabIndex = 72
        '
        'lblLastTareDte
        '
        Me.lblLastTareDte.AutoSize = True
        Me.lblLastTareDte.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLastTareDte.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastTareDte.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastTareDte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastTareDte.Location = New System.Drawing.Point(376, 40)
        Me.lblLastTareDte.Name = "lblLastTareDte"
        Me.lblLastTareDte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastTareDte.Size = New System.Drawing.Size(0, 13)
        Me.lblLastTareDte.TabIndex = 47
        Me.lblLastTareDte.Tag = "bXCSTDFLT.CUSTID"
        '
        'Update1
        '
        Me.Update1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Update1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update1.Image = CType(resources.GetObject("Update1.Image"), System.Drawing.Image)
        Me.Update1.Levels = "Header;N,Note Detail;D,Doc Detail;D,WorkList Detail;D"
        Me.Update1.Location = New System.Drawing.Point(0, 0)
        Me.Update1.Name = "Update1"
        Me.Update1.Size = New System.Drawing.Size(25, 25)
        Me.Update1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Update1.TabIndex = 115
        Me.Update1.TabStop = False
        Me.Update1.Visible = False
        '
        'cmdDelNote
        '
        Me.cmdDelNote.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelNote.Location = New System.Drawing.Point(664, 551)
        Me.cmdDelNote.Name = "cmdDelNote"
        Me.cmdDelNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelNote.Size = New System.Drawing.Size(89, 21)
        Me.cmdDelNote.TabIndex = 116
        Me.cmdDelNote.Text = "Delete N&ote"
        Me.cmdDelNote.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(761, 580)
        Me.Controls.Add(Me.cmdDelNote)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.Button_WorkList)
        Me.Controls.Add(Me.cmdLetter)
        Me.Controls.Add(Me.cmdEMail)
        Me.Controls.Add(Me.cmdPrintInvoices)
        Me.Controls.Add(Me.cmdRefreshView)
        Me.Controls.Add(Me.Button_AddNote)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.fraGenInfo)
        Me.Controls.Add(Me.fraQuantities)
        Me.Controls.Add(Me.Update1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "AR Collections Manager (XC.144.00)"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me.fraInvoiceInfo.ResumeLayout(False)
        CType(Me.Spread1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        CType(Me.Spread2, System.ComponentModel.ISupportInitialize).EndInit()
        Me._SSTab1_TabPage2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.fraGenInfo.ResumeLayout(False)
        Me.fraQuantities.ResumeLayout(False)
        Me.fraQuantities.PerformLayout()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
