<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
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
    Public WithEvents cTemplID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cmdPrintLetters As System.Windows.Forms.Button
    Public WithEvents cmdPrintList As System.Windows.Forms.Button
    Public WithEvents cStatus As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cTotalOpp As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cmdBeginProcessing As System.Windows.Forms.Button
    Public WithEvents cAction_1 As Microsoft.Dynamics.SL.Controls.DSLOption
    Public WithEvents cAction_0 As Microsoft.Dynamics.SL.Controls.DSLOption
    Public WithEvents cAction_2 As Microsoft.Dynamics.SL.Controls.DSLOption
    Public WithEvents cAction_3 As Microsoft.Dynamics.SL.Controls.DSLOption
    Public WithEvents cAddCustomer As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cTotal As Microsoft.Dynamics.SL.Controls.DSLFloat
    Public WithEvents cCurrent As Microsoft.Dynamics.SL.Controls.DSLFloat
    Public WithEvents cThirty As Microsoft.Dynamics.SL.Controls.DSLFloat
    Public WithEvents cSixty As Microsoft.Dynamics.SL.Controls.DSLFloat
    Public WithEvents cOver As Microsoft.Dynamics.SL.Controls.DSLFloat
    Public WithEvents cNinety As Microsoft.Dynamics.SL.Controls.DSLFloat
    Public WithEvents cTotalChk As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents cCurrentChk As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents cThirtyChk As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents cSixtyChk As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents cNinetyChk As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents cOverChk As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents cCurrentOpp As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cThirtyOpp As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cSixtyOpp As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cOverOpp As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cTotalCond As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cCurrentCond As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cThirtyCond As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cSixtyCond As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cOverCond As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cNinetyOpp As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cNinetyCond As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cCustID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents SAFGrid1 As Microsoft.Dynamics.SL.Controls.DSLGrid
    Public WithEvents cRemove As Microsoft.Dynamics.SL.Controls.DSLCheck
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Update1 As Microsoft.Dynamics.SL.Controls.DSLUpdate
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
    Public WithEvents safEmailTemplate As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents cbEmail As System.Windows.Forms.Button
    Public WithEvents cListID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents cbCreateAction As System.Windows.Forms.Button
    Public WithEvents lAction As System.Windows.Forms.Label
    Public WithEvents safaction As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cCustname As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cmdSendStatements As System.Windows.Forms.Button
    Friend WithEvents cStatementsPathAndFileName As System.Windows.Forms.Label
    Public WithEvents cIncludeStmt As Microsoft.Dynamics.SL.Controls.DSLCheck
    Friend WithEvents cEmailMsgAboutOwnership As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cTemplID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cmdPrintLetters = New System.Windows.Forms.Button()
        Me.cmdPrintList = New System.Windows.Forms.Button()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.cStatus = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cTotalOpp = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cmdBeginProcessing = New System.Windows.Forms.Button()
        Me.cAction_1 = New Microsoft.Dynamics.SL.Controls.DSLOption()
        Me.cAction_0 = New Microsoft.Dynamics.SL.Controls.DSLOption()
        Me.cAction_2 = New Microsoft.Dynamics.SL.Controls.DSLOption()
        Me.cAction_3 = New Microsoft.Dynamics.SL.Controls.DSLOption()
        Me.cAddCustomer = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cTotal = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cCurrent = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cThirty = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cSixty = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cOver = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cNinety = New Microsoft.Dynamics.SL.Controls.DSLFloat()
        Me.cTotalChk = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cCurrentChk = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cThirtyChk = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cSixtyChk = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cNinetyChk = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cOverChk = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cCurrentOpp = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cThirtyOpp = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cSixtyOpp = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cOverOpp = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cTotalCond = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cCurrentCond = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cThirtyCond = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cSixtyCond = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cOverCond = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cNinetyOpp = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cNinetyCond = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.cCustname = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cCustID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.SAFGrid1 = New Microsoft.Dynamics.SL.Controls.DSLGrid()
        Me.cRemove = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Update1 = New Microsoft.Dynamics.SL.Controls.DSLUpdate()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.safEmailTemplate = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbEmail = New System.Windows.Forms.Button()
        Me.cListID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbCreateAction = New System.Windows.Forms.Button()
        Me.lAction = New System.Windows.Forms.Label()
        Me.safaction = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cmdSendStatements = New System.Windows.Forms.Button()
        Me.cStatementsPathAndFileName = New System.Windows.Forms.Label()
        Me.cIncludeStmt = New Microsoft.Dynamics.SL.Controls.DSLCheck()
        Me.cEmailMsgAboutOwnership = New System.Windows.Forms.Label()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.SAFGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cTemplID
        '
        Me.cTemplID.Default = ""
        Me.cTemplID.FieldName = """bTempl.templid""; 0; 0; 10"
        Me.cTemplID.Level = ""
        Me.cTemplID.Location = New System.Drawing.Point(185, 434)
        Me.cTemplID.Mask = "UUUUUUUUUU"
        Me.cTemplID.Name = "cTemplID"
        Me.cTemplID.PV = """xtempl_cust"","
        Me.cTemplID.Size = New System.Drawing.Size(146, 20)
        Me.cTemplID.TabIndex = 36
        Me.cTemplID.TextLength = 10
        '
        'cmdPrintLetters
        '
        Me.cmdPrintLetters.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintLetters.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintLetters.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintLetters.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintLetters.Location = New System.Drawing.Point(8, 431)
        Me.cmdPrintLetters.Name = "cmdPrintLetters"
        Me.cmdPrintLetters.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintLetters.Size = New System.Drawing.Size(97, 25)
        Me.cmdPrintLetters.TabIndex = 21
        Me.cmdPrintLetters.Text = "Create Letters"
        Me.cmdPrintLetters.UseVisualStyleBackColor = False
        '
        'cmdPrintList
        '
        Me.cmdPrintList.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrintList.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrintList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrintList.Location = New System.Drawing.Point(263, 19)
        Me.cmdPrintList.Name = "cmdPrintList"
        Me.cmdPrintList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrintList.Size = New System.Drawing.Size(97, 25)
        Me.cmdPrintList.TabIndex = 22
        Me.cmdPrintList.Text = "Print List"
        Me.cmdPrintList.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cStatus)
        Me.Frame3.Controls.Add(Me.cTotalOpp)
        Me.Frame3.Controls.Add(Me.cmdBeginProcessing)
        Me.Frame3.Controls.Add(Me.cAction_1)
        Me.Frame3.Controls.Add(Me.cAction_0)
        Me.Frame3.Controls.Add(Me.cAction_2)
        Me.Frame3.Controls.Add(Me.cAction_3)
        Me.Frame3.Controls.Add(Me.cAddCustomer)
        Me.Frame3.Controls.Add(Me.cTotal)
        Me.Frame3.Controls.Add(Me.cCurrent)
        Me.Frame3.Controls.Add(Me.cThirty)
        Me.Frame3.Controls.Add(Me.cSixty)
        Me.Frame3.Controls.Add(Me.cOver)
        Me.Frame3.Controls.Add(Me.cNinety)
        Me.Frame3.Controls.Add(Me.cTotalChk)
        Me.Frame3.Controls.Add(Me.cCurrentChk)
        Me.Frame3.Controls.Add(Me.cThirtyChk)
        Me.Frame3.Controls.Add(Me.cSixtyChk)
        Me.Frame3.Controls.Add(Me.cNinetyChk)
        Me.Frame3.Controls.Add(Me.cOverChk)
        Me.Frame3.Controls.Add(Me.cCurrentOpp)
        Me.Frame3.Controls.Add(Me.cThirtyOpp)
        Me.Frame3.Controls.Add(Me.cSixtyOpp)
        Me.Frame3.Controls.Add(Me.cOverOpp)
        Me.Frame3.Controls.Add(Me.cTotalCond)
        Me.Frame3.Controls.Add(Me.cCurrentCond)
        Me.Frame3.Controls.Add(Me.cThirtyCond)
        Me.Frame3.Controls.Add(Me.cSixtyCond)
        Me.Frame3.Controls.Add(Me.cOverCond)
        Me.Frame3.Controls.Add(Me.cNinetyOpp)
        Me.Frame3.Controls.Add(Me.cNinetyCond)
        Me.Frame3.Controls.Add(Me.Label4)
        Me.Frame3.Controls.Add(Me.Label5)
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Frame3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame3.Location = New System.Drawing.Point(408, 24)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(457, 371)
        Me.Frame3.TabIndex = 2
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Customer Selection"
        '
        'cStatus
        '
        Me.cStatus.Blankerr = True
        Me.cStatus.Default = "0; ""%""; 0; 127; 0"
        Me.cStatus.Enabled = False
        Me.cStatus.FieldName = """bUnbound.Status""; 152; 0; 1"
        Me.cStatus.List = "%;All, E;Exclude Inactive, A;Active,  I;Inactive, O;One Time, H;Admin Hold"
        Me.cStatus.Location = New System.Drawing.Point(304, 64)
        Me.cStatus.Name = "cStatus"
        Me.cStatus.Size = New System.Drawing.Size(145, 21)
        Me.cStatus.TabIndex = 51
        '
        'cTotalOpp
        '
        Me.cTotalOpp.Blankerr = True
        Me.cTotalOpp.Default = "0; "">=""; 0; 127; 0"
        Me.cTotalOpp.Enabled = False
        Me.cTotalOpp.FieldName = """bunbound.TotalOpp""; 92; 0; 2"
        Me.cTotalOpp.Level = ""
        Me.cTotalOpp.List = ">=; Greater Than or Equal,  >;Greater Than, =;Equal, <;Less Than,<=; Less Than or E" & _
            "qual"
        Me.cTotalOpp.Location = New System.Drawing.Point(88, 112)
        Me.cTotalOpp.Name = "cTotalOpp"
        Me.cTotalOpp.Size = New System.Drawing.Size(153, 21)
        Me.cTotalOpp.TabIndex = 39
        '
        'cmdBeginProcessing
        '
        Me.cmdBeginProcessing.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBeginProcessing.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBeginProcessing.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBeginProcessing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBeginProcessing.Location = New System.Drawing.Point(8, 312)
        Me.cmdBeginProcessing.Name = "cmdBeginProcessing"
        Me.cmdBeginProcessing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBeginProcessing.Size = New System.Drawing.Size(97, 25)
        Me.cmdBeginProcessing.TabIndex = 20
        Me.cmdBeginProcessing.Text = "Begin Processing"
        Me.cmdBeginProcessing.UseVisualStyleBackColor = False
        '
        'cAction_1
        '
        Me.cAction_1.Default = ""
        Me.cAction_1.FieldName = ""
        Me.cAction_1.Level = ""
        Me.cAction_1.Location = New System.Drawing.Point(16, 64)
        Me.cAction_1.Name = "cAction_1"
        Me.cAction_1.Size = New System.Drawing.Size(185, 19)
        Me.cAction_1.TabIndex = 5
        Me.cAction_1.Text = "Select Customers by Balance"
        Me.cAction_1.TrueText = "B"
        '
        'cAction_0
        '
        Me.cAction_0.Default = "0; ""A""; 0; 127; 0"
        Me.cAction_0.FieldName = """bUnbound.Action""; 0; 0; 1"
        Me.cAction_0.Level = ""
        Me.cAction_0.Location = New System.Drawing.Point(16, 16)
        Me.cAction_0.Name = "cAction_0"
        Me.cAction_0.Size = New System.Drawing.Size(129, 19)
        Me.cAction_0.TabIndex = 3
        Me.cAction_0.Text = "Add Customer to List"
        Me.cAction_0.TrueText = "A"
        '
        'cAction_2
        '
        Me.cAction_2.Default = ""
        Me.cAction_2.FieldName = ""
        Me.cAction_2.Level = ""
        Me.cAction_2.Location = New System.Drawing.Point(16, 288)
        Me.cAction_2.Name = "cAction_2"
        Me.cAction_2.Size = New System.Drawing.Size(193, 19)
        Me.cAction_2.TabIndex = 19
        Me.cAction_2.Text = "Remove Selected Customers"
        Me.cAction_2.TrueText = "R"
        '
        'cAction_3
        '
        Me.cAction_3.Default = ""
        Me.cAction_3.FieldName = ""
        Me.cAction_3.Level = ""
        Me.cAction_3.Location = New System.Drawing.Point(16, 264)
        Me.cAction_3.Name = "cAction_3"
        Me.cAction_3.Size = New System.Drawing.Size(185, 19)
        Me.cAction_3.TabIndex = 18
        Me.cAction_3.Text = "Remove All Customers From List"
        Me.cAction_3.TrueText = "C"
        '
        'cAddCustomer
        '
        Me.cAddCustomer.Default = ""
        Me.cAddCustomer.FieldClass = CType(3, Microsoft.Dynamics.SL.Controls.TextFieldClassConstants)
        Me.cAddCustomer.FieldName = """bUnbound.CustID""; 2; 0; 15"
        Me.cAddCustomer.Heading = "Customer Name"
        Me.cAddCustomer.Level = ""
        Me.cAddCustomer.Location = New System.Drawing.Point(88, 40)
        Me.cAddCustomer.Mask = "XXXXXXXXXXXXXXX"
        Me.cAddCustomer.Name = "cAddCustomer"
        Me.cAddCustomer.PV = """Customer_All"","
        Me.cAddCustomer.Size = New System.Drawing.Size(121, 21)
        Me.cAddCustomer.TabIndex = 38
        Me.cAddCustomer.TextLength = 15
        '
        'cTotal
        '
        Me.cTotal.Default = ""
        Me.cTotal.Enabled = False
        Me.cTotal.FieldName = """bUnbound.Total""; 32; 2; 8"
        Me.cTotal.Heading = "Original Amount"
        Me.cTotal.Level = ""
        Me.cTotal.Location = New System.Drawing.Point(248, 112)
        Me.cTotal.Name = "cTotal"
        Me.cTotal.Size = New System.Drawing.Size(121, 21)
        Me.cTotal.TabIndex = 7
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cCurrent
        '
        Me.cCurrent.Default = ""
        Me.cCurrent.Enabled = False
        Me.cCurrent.FieldName = """bUnbound.Current""; 40; 2; 8"
        Me.cCurrent.Heading = "Original Amount"
        Me.cCurrent.Level = ""
        Me.cCurrent.Location = New System.Drawing.Point(248, 136)
        Me.cCurrent.Name = "cCurrent"
        Me.cCurrent.Size = New System.Drawing.Size(121, 21)
        Me.cCurrent.TabIndex = 9
        Me.cCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cThirty
        '
        Me.cThirty.Default = ""
        Me.cThirty.Enabled = False
        Me.cThirty.FieldName = """bUnbound.Thirty""; 48; 2; 8"
        Me.cThirty.Heading = "Original Amount"
        Me.cThirty.Level = ""
        Me.cThirty.Location = New System.Drawing.Point(248, 160)
        Me.cThirty.Name = "cThirty"
        Me.cThirty.Size = New System.Drawing.Size(121, 21)
        Me.cThirty.TabIndex = 11
        Me.cThirty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cSixty
        '
        Me.cSixty.Default = ""
        Me.cSixty.Enabled = False
        Me.cSixty.FieldName = """bUnbound.Sixty""; 56; 2; 8"
        Me.cSixty.Heading = "Original Amount"
        Me.cSixty.Level = ""
        Me.cSixty.Location = New System.Drawing.Point(248, 184)
        Me.cSixty.Name = "cSixty"
        Me.cSixty.Size = New System.Drawing.Size(121, 21)
        Me.cSixty.TabIndex = 13
        Me.cSixty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cOver
        '
        Me.cOver.Default = ""
        Me.cOver.Enabled = False
        Me.cOver.FieldName = """bUnbound.Over""; 72; 2; 8"
        Me.cOver.Heading = "Original Amount"
        Me.cOver.Level = ""
        Me.cOver.Location = New System.Drawing.Point(248, 232)
        Me.cOver.Name = "cOver"
        Me.cOver.Size = New System.Drawing.Size(121, 21)
        Me.cOver.TabIndex = 17
        Me.cOver.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cNinety
        '
        Me.cNinety.Default = ""
        Me.cNinety.Enabled = False
        Me.cNinety.FieldName = """bUnbound.Ninety""; 64; 2; 8"
        Me.cNinety.Heading = "Original Amount"
        Me.cNinety.Level = ""
        Me.cNinety.Location = New System.Drawing.Point(248, 208)
        Me.cNinety.Name = "cNinety"
        Me.cNinety.Size = New System.Drawing.Size(121, 21)
        Me.cNinety.TabIndex = 15
        Me.cNinety.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cTotalChk
        '
        Me.cTotalChk.Default = ""
        Me.cTotalChk.Enabled = False
        Me.cTotalChk.FieldName = """bUnbound.TotalChk""; 80; 1; 2"
        Me.cTotalChk.Heading = "Total"
        Me.cTotalChk.Level = ""
        Me.cTotalChk.Location = New System.Drawing.Point(16, 112)
        Me.cTotalChk.Name = "cTotalChk"
        Me.cTotalChk.Size = New System.Drawing.Size(65, 25)
        Me.cTotalChk.TabIndex = 6
        Me.cTotalChk.Text = "Total"
        '
        'cCurrentChk
        '
        Me.cCurrentChk.Default = ""
        Me.cCurrentChk.Enabled = False
        Me.cCurrentChk.FieldName = """bUnbound.CurrentChk""; 82; 1; 2"
        Me.cCurrentChk.Heading = "Remove"
        Me.cCurrentChk.Level = ""
        Me.cCurrentChk.Location = New System.Drawing.Point(16, 136)
        Me.cCurrentChk.Name = "cCurrentChk"
        Me.cCurrentChk.Size = New System.Drawing.Size(65, 25)
        Me.cCurrentChk.TabIndex = 8
        Me.cCurrentChk.Text = "Current"
        '
        'cThirtyChk
        '
        Me.cThirtyChk.Default = ""
        Me.cThirtyChk.Enabled = False
        Me.cThirtyChk.FieldName = """bUnbound.ThirtyChk""; 84; 1; 2"
        Me.cThirtyChk.Heading = "Remove"
        Me.cThirtyChk.Level = ""
        Me.cThirtyChk.Location = New System.Drawing.Point(16, 160)
        Me.cThirtyChk.Name = "cThirtyChk"
        Me.cThirtyChk.Size = New System.Drawing.Size(65, 25)
        Me.cThirtyChk.TabIndex = 10
        Me.cThirtyChk.Text = "1 To 30"
        '
        'cSixtyChk
        '
        Me.cSixtyChk.Default = ""
        Me.cSixtyChk.Enabled = False
        Me.cSixtyChk.FieldName = """bUnbound.SixtyChk""; 86; 1; 2"
        Me.cSixtyChk.Heading = "Remove"
        Me.cSixtyChk.Level = ""
        Me.cSixtyChk.Location = New System.Drawing.Point(16, 184)
        Me.cSixtyChk.Name = "cSixtyChk"
        Me.cSixtyChk.Size = New System.Drawing.Size(68, 25)
        Me.cSixtyChk.TabIndex = 12
        Me.cSixtyChk.Text = "31 To 60"
        '
        'cNinetyChk
        '
        Me.cNinetyChk.Default = ""
        Me.cNinetyChk.Enabled = False
        Me.cNinetyChk.FieldName = """bUnbound.NinetyChk""; 88; 1; 2"
        Me.cNinetyChk.Heading = "Ninety"
        Me.cNinetyChk.Level = ""
        Me.cNinetyChk.Location = New System.Drawing.Point(16, 208)
        Me.cNinetyChk.Name = "cNinetyChk"
        Me.cNinetyChk.Size = New System.Drawing.Size(68, 25)
        Me.cNinetyChk.TabIndex = 14
        Me.cNinetyChk.Text = "61 To 90"
        '
        'cOverChk
        '
        Me.cOverChk.Default = ""
        Me.cOverChk.Enabled = False
        Me.cOverChk.FieldName = """bUnbound.OverChk""; 90; 1; 2"
        Me.cOverChk.Heading = "Remove"
        Me.cOverChk.Level = ""
        Me.cOverChk.Location = New System.Drawing.Point(16, 232)
        Me.cOverChk.Name = "cOverChk"
        Me.cOverChk.Size = New System.Drawing.Size(65, 25)
        Me.cOverChk.TabIndex = 16
        Me.cOverChk.Text = "Over 90"
        '
        'cCurrentOpp
        '
        Me.cCurrentOpp.Default = "0; "">=""; 0; 127; 0"
        Me.cCurrentOpp.Enabled = False
        Me.cCurrentOpp.FieldName = """bUnbound.CurrentOpp""; 96; 0; 2"
        Me.cCurrentOpp.Level = ""
        Me.cCurrentOpp.List = ">=; Greater Than or Equal,  >;Greater Than, =;Equal, <;Less Than,<=; Less Than or E" & _
            "qual"
        Me.cCurrentOpp.Location = New System.Drawing.Point(88, 136)
        Me.cCurrentOpp.Name = "cCurrentOpp"
        Me.cCurrentOpp.Size = New System.Drawing.Size(153, 21)
        Me.cCurrentOpp.TabIndex = 40
        '
        'cThirtyOpp
        '
        Me.cThirtyOpp.Default = "0; "">=""; 0; 127; 0"
        Me.cThirtyOpp.Enabled = False
        Me.cThirtyOpp.FieldName = """bUnbound.ThirtyOpp""; 100; 0; 2"
        Me.cThirtyOpp.Level = ""
        Me.cThirtyOpp.List = ">=; Greater Than or Equal,  >;Greater Than, =;Equal, <;Less Than,<=; Less Than or E" & _
            "qual"
        Me.cThirtyOpp.Location = New System.Drawing.Point(88, 160)
        Me.cThirtyOpp.Name = "cThirtyOpp"
        Me.cThirtyOpp.Size = New System.Drawing.Size(153, 21)
        Me.cThirtyOpp.TabIndex = 41
        '
        'cSixtyOpp
        '
        Me.cSixtyOpp.Default = "0; "">=""; 0; 127; 0"
        Me.cSixtyOpp.Enabled = False
        Me.cSixtyOpp.FieldName = """bUnbound.SixtyOpp""; 104; 0; 2"
        Me.cSixtyOpp.Level = ""
        Me.cSixtyOpp.List = ">=; Greater Than or Equal,  >;Greater Than, =;Equal, <;Less Than,<=; Less Than or E" & _
            "qual"
        Me.cSixtyOpp.Location = New System.Drawing.Point(88, 184)
        Me.cSixtyOpp.Name = "cSixtyOpp"
        Me.cSixtyOpp.Size = New System.Drawing.Size(153, 21)
        Me.cSixtyOpp.TabIndex = 42
        '
        'cOverOpp
        '
        Me.cOverOpp.Default = "0; "">=""; 0; 127; 0"
        Me.cOverOpp.Enabled = False
        Me.cOverOpp.FieldName = """bUnbound.OverOpp""; 112; 0; 2"
        Me.cOverOpp.Level = ""
        Me.cOverOpp.List = ">=; Greater Than or Equal,  >;Greater Than, =;Equal, <;Less Than,<=; Less Than or E" & _
            "qual"
        Me.cOverOpp.Location = New System.Drawing.Point(88, 232)
        Me.cOverOpp.Name = "cOverOpp"
        Me.cOverOpp.Size = New System.Drawing.Size(153, 21)
        Me.cOverOpp.TabIndex = 43
        '
        'cTotalCond
        '
        Me.cTotalCond.Blankerr = True
        Me.cTotalCond.Default = "0; ""and""; 0; 127; 0"
        Me.cTotalCond.Enabled = False
        Me.cTotalCond.FieldName = """bUnbound.TotalCond""; 116; 0; 3"
        Me.cTotalCond.List = "and;and,or ;or"
        Me.cTotalCond.Location = New System.Drawing.Point(376, 112)
        Me.cTotalCond.Name = "cTotalCond"
        Me.cTotalCond.Size = New System.Drawing.Size(73, 21)
        Me.cTotalCond.TabIndex = 44
        '
        'cCurrentCond
        '
        Me.cCurrentCond.Default = "0; ""and""; 0; 127; 0"
        Me.cCurrentCond.Enabled = False
        Me.cCurrentCond.FieldName = """bUnbound.CurrentCond""; 122; 0; 3"
        Me.cCurrentCond.Level = ""
        Me.cCurrentCond.List = "and;and ,or;or"
        Me.cCurrentCond.Location = New System.Drawing.Point(376, 136)
        Me.cCurrentCond.Name = "cCurrentCond"
        Me.cCurrentCond.Size = New System.Drawing.Size(73, 21)
        Me.cCurrentCond.TabIndex = 45
        '
        'cThirtyCond
        '
        Me.cThirtyCond.Default = "0; ""and""; 0; 127; 0"
        Me.cThirtyCond.Enabled = False
        Me.cThirtyCond.FieldName = """bUnbound.ThirtyCond""; 128; 0; 3"
        Me.cThirtyCond.Level = ""
        Me.cThirtyCond.List = "and;and ,or;or"
        Me.cThirtyCond.Location = New System.Drawing.Point(376, 160)
        Me.cThirtyCond.Name = "cThirtyCond"
        Me.cThirtyCond.Size = New System.Drawing.Size(73, 21)
        Me.cThirtyCond.TabIndex = 46
        '
        'cSixtyCond
        '
        Me.cSixtyCond.Default = "0; ""and""; 0; 127; 0"
        Me.cSixtyCond.Enabled = False
        Me.cSixtyCond.FieldName = """bUnbound.SixtyCond""; 134; 0; 3"
        Me.cSixtyCond.Level = ""
        Me.cSixtyCond.List = "and;and ,or;or"
        Me.cSixtyCond.Location = New System.Drawing.Point(376, 184)
        Me.cSixtyCond.Name = "cSixtyCond"
        Me.cSixtyCond.Size = New System.Drawing.Size(73, 21)
        Me.cSixtyCond.TabIndex = 47
        '
        'cOverCond
        '
        Me.cOverCond.Default = "0; ""and""; 0; 127; 0"
        Me.cOverCond.Enabled = False
        Me.cOverCond.FieldName = """bUnbound.OverCond""; 146; 0; 3"
        Me.cOverCond.Level = ""
        Me.cOverCond.List = "and;and ,or;or"
        Me.cOverCond.Location = New System.Drawing.Point(376, 232)
        Me.cOverCond.Name = "cOverCond"
        Me.cOverCond.Size = New System.Drawing.Size(73, 21)
        Me.cOverCond.TabIndex = 48
        '
        'cNinetyOpp
        '
        Me.cNinetyOpp.Default = "0; "">=""; 0; 127; 0"
        Me.cNinetyOpp.Enabled = False
        Me.cNinetyOpp.FieldName = """bUnbound.NinetyOpp""; 108; 0; 2"
        Me.cNinetyOpp.Level = ""
        Me.cNinetyOpp.List = ">=; Greater Than or Equal,  >;Greater Than, =;Equal, <;Less Than,<=; Less Than or E" & _
            "qual"
        Me.cNinetyOpp.Location = New System.Drawing.Point(88, 208)
        Me.cNinetyOpp.Name = "cNinetyOpp"
        Me.cNinetyOpp.Size = New System.Drawing.Size(153, 21)
        Me.cNinetyOpp.TabIndex = 49
        '
        'cNinetyCond
        '
        Me.cNinetyCond.Default = "0; ""and""; 0; 127; 0"
        Me.cNinetyCond.Enabled = False
        Me.cNinetyCond.FieldName = """bUnbound.NinetyCond""; 140; 0; 3"
        Me.cNinetyCond.Level = ""
        Me.cNinetyCond.List = "and;and ,or;or"
        Me.cNinetyCond.Location = New System.Drawing.Point(376, 208)
        Me.cNinetyCond.Name = "cNinetyCond"
        Me.cNinetyCond.Size = New System.Drawing.Size(73, 21)
        Me.cNinetyCond.TabIndex = 50
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(216, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(89, 17)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Customer Status:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(73, 17)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Customer ID:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(41, 17)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Select"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cCustname)
        Me.Frame1.Controls.Add(Me.cCustID)
        Me.Frame1.Controls.Add(Me.SAFGrid1)
        Me.Frame1.Controls.Add(Me.cRemove)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame1.Location = New System.Drawing.Point(16, 64)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(385, 331)
        Me.Frame1.TabIndex = 23
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Customers"
        '
        'cCustname
        '
        Me.cCustname.Default = ""
        Me.cCustname.Enabled = False
        Me.cCustname.FieldName = """bcustomer2.name""; 0; 0; 0"
        Me.cCustname.Heading = "Customer Name"
        Me.cCustname.Location = New System.Drawing.Point(8, 72)
        Me.cCustname.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cCustname.Name = "cCustname"
        Me.cCustname.PV = """"","
        Me.cCustname.Size = New System.Drawing.Size(209, 21)
        Me.cCustname.TabIndex = 26
        Me.cCustname.TextLength = 60
        '
        'cCustID
        '
        Me.cCustID.Blankerr = True
        Me.cCustID.Default = ""
        Me.cCustID.Enabled = False
        Me.cCustID.FieldClass = CType(3, Microsoft.Dynamics.SL.Controls.TextFieldClassConstants)
        Me.cCustID.FieldName = """bxuserlistdet.custid""; 0; 0; 0"
        Me.cCustID.Heading = "Customer Id"
        Me.cCustID.Level = "0,k"
        Me.cCustID.Location = New System.Drawing.Point(8, 32)
        Me.cCustID.Mask = "XXXXXXXXXX"
        Me.cCustID.Name = "cCustID"
        Me.cCustID.PV = """"","
        Me.cCustID.Size = New System.Drawing.Size(89, 21)
        Me.cCustID.TabIndex = 25
        Me.cCustID.TextLength = 10
        '
        'SAFGrid1
        '
        Me.SAFGrid1.Location = New System.Drawing.Point(61, 110)
        Me.SAFGrid1.Name = "SAFGrid1"
        Me.SAFGrid1.OcxState = CType(resources.GetObject("SAFGrid1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SAFGrid1.Size = New System.Drawing.Size(176, 133)
        Me.SAFGrid1.SetSLDBNav(Me.SAFGrid1, resources.GetString("SAFGrid1.SLDBNav"))
        Me.SAFGrid1.TabIndex = 27
        '
        'cRemove
        '
        Me.cRemove.Default = ""
        Me.cRemove.FieldName = """bMyRemove.Remove""; 0; 1; 2"
        Me.cRemove.Heading = "Remove"
        Me.cRemove.Location = New System.Drawing.Point(128, 32)
        Me.cRemove.Name = "cRemove"
        Me.cRemove.Size = New System.Drawing.Size(89, 25)
        Me.cRemove.TabIndex = 24
        Me.cRemove.Text = "Remove"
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
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Customer ID:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(32, 544)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(89, 17)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Total:"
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
        Me.Command1.Size = New System.Drawing.Size(865, 405)
        Me.Command1.TabIndex = 1
        Me.Command1.TabStop = False
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Update1
        '
        Me.Update1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Update1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update1.Image = CType(resources.GetObject("Update1.Image"), System.Drawing.Image)
        Me.Update1.Levels = "Customer;DA"
        Me.Update1.Location = New System.Drawing.Point(320, 0)
        Me.Update1.Name = "Update1"
        Me.Update1.Size = New System.Drawing.Size(25, 25)
        Me.Update1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Update1.TabIndex = 37
        Me.Update1.TabStop = False
        Me.Update1.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(111, 435)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(57, 17)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Template:"
        '
        'safEmailTemplate
        '
        Me.safEmailTemplate.Default = ""
        Me.safEmailTemplate.FieldName = """bemailTempl.templid""; 0; 0; 10"
        Me.safEmailTemplate.Level = ""
        Me.safEmailTemplate.Location = New System.Drawing.Point(185, 468)
        Me.safEmailTemplate.Mask = "UUUUUUUUUU"
        Me.safEmailTemplate.Name = "safEmailTemplate"
        Me.safEmailTemplate.PV = """xtempl_cust_email"","
        Me.safEmailTemplate.Size = New System.Drawing.Size(146, 20)
        Me.safEmailTemplate.TabIndex = 38
        Me.safEmailTemplate.TextLength = 10
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(111, 470)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(57, 17)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "Template:"
        '
        'cbEmail
        '
        Me.cbEmail.BackColor = System.Drawing.SystemColors.Control
        Me.cbEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbEmail.Location = New System.Drawing.Point(8, 466)
        Me.cbEmail.Name = "cbEmail"
        Me.cbEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbEmail.Size = New System.Drawing.Size(97, 25)
        Me.cbEmail.TabIndex = 40
        Me.cbEmail.Text = "Send Emails"
        Me.cbEmail.UseVisualStyleBackColor = False
        '
        'cListID
        '
        Me.cListID.Default = ""
        Me.cListID.FieldName = """bMyList.ListID""; 0; 0; 15"
        Me.cListID.Heading = "Customer Name"
        Me.cListID.Level = ""
        Me.cListID.Location = New System.Drawing.Point(67, 21)
        Me.cListID.Mask = "UUUUUUUUUUUUUUU"
        Me.cListID.Name = "cListID"
        Me.cListID.PV = """xuserlists_all"", ""bpes.userid""; 0; 0; 0; 0,"
        Me.cListID.Size = New System.Drawing.Size(166, 21)
        Me.cListID.TabIndex = 42
        Me.cListID.TextLength = 15
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(73, 17)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "List ID:"
        '
        'cbCreateAction
        '
        Me.cbCreateAction.BackColor = System.Drawing.SystemColors.Control
        Me.cbCreateAction.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbCreateAction.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCreateAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbCreateAction.Location = New System.Drawing.Point(368, 431)
        Me.cbCreateAction.Name = "cbCreateAction"
        Me.cbCreateAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbCreateAction.Size = New System.Drawing.Size(97, 25)
        Me.cbCreateAction.TabIndex = 45
        Me.cbCreateAction.Text = "Create Actions"
        Me.cbCreateAction.UseVisualStyleBackColor = False
        '
        'lAction
        '
        Me.lAction.BackColor = System.Drawing.SystemColors.Control
        Me.lAction.Cursor = System.Windows.Forms.Cursors.Default
        Me.lAction.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lAction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lAction.Location = New System.Drawing.Point(481, 435)
        Me.lAction.Name = "lAction"
        Me.lAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lAction.Size = New System.Drawing.Size(57, 17)
        Me.lAction.TabIndex = 44
        Me.lAction.Text = "Action:"
        '
        'safaction
        '
        Me.safaction.Default = ""
        Me.safaction.FieldName = """baction.templid""; 0; 0; 10"
        Me.safaction.Level = ""
        Me.safaction.Location = New System.Drawing.Point(552, 433)
        Me.safaction.Mask = "UUUUUUUUUU"
        Me.safaction.Name = "safaction"
        Me.safaction.PV = """xaction_active"","
        Me.safaction.Size = New System.Drawing.Size(140, 20)
        Me.safaction.TabIndex = 43
        Me.safaction.TextLength = 10
        '
        'cmdSendStatements
        '
        Me.cmdSendStatements.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSendStatements.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSendStatements.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSendStatements.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSendStatements.Location = New System.Drawing.Point(698, 431)
        Me.cmdSendStatements.Name = "cmdSendStatements"
        Me.cmdSendStatements.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSendStatements.Size = New System.Drawing.Size(79, 25)
        Me.cmdSendStatements.TabIndex = 53
        Me.cmdSendStatements.Text = "Attach Statements"
        Me.cmdSendStatements.UseVisualStyleBackColor = False
        Me.cmdSendStatements.Visible = False
        '
        'cStatementsPathAndFileName
        '
        Me.cStatementsPathAndFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cStatementsPathAndFileName.Location = New System.Drawing.Point(820, 434)
        Me.cStatementsPathAndFileName.Name = "cStatementsPathAndFileName"
        Me.cStatementsPathAndFileName.Size = New System.Drawing.Size(37, 19)
        Me.cStatementsPathAndFileName.TabIndex = 54
        Me.cStatementsPathAndFileName.Text = "[ ]"
        Me.cStatementsPathAndFileName.Visible = False
        '
        'cIncludeStmt
        '
        Me.cIncludeStmt.Default = ""
        Me.cIncludeStmt.FieldName = """bUnbound.IncludeStmtChk""; 154; 1; 2"
        Me.cIncludeStmt.Heading = "Include / Statement Attachment"
        Me.cIncludeStmt.Level = ""
        Me.cIncludeStmt.Location = New System.Drawing.Point(185, 494)
        Me.cIncludeStmt.Name = "cIncludeStmt"
        Me.cIncludeStmt.Size = New System.Drawing.Size(146, 25)
        Me.cIncludeStmt.TabIndex = 55
        Me.cIncludeStmt.Text = "Attach Statement PDF"
        '
        'cEmailMsgAboutOwnership
        '
        Me.cEmailMsgAboutOwnership.AutoSize = True
        Me.cEmailMsgAboutOwnership.Location = New System.Drawing.Point(365, 472)
        Me.cEmailMsgAboutOwnership.Name = "cEmailMsgAboutOwnership"
        Me.cEmailMsgAboutOwnership.Size = New System.Drawing.Size(448, 13)
        Me.cEmailMsgAboutOwnership.TabIndex = 56
        Me.cEmailMsgAboutOwnership.Text = "eMails will only be sent to customers assigned to the user on the User Customer L" & _
            "ist Screen."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(878, 526)
        Me.Controls.Add(Me.cEmailMsgAboutOwnership)
        Me.Controls.Add(Me.cIncludeStmt)
        Me.Controls.Add(Me.cStatementsPathAndFileName)
        Me.Controls.Add(Me.cmdSendStatements)
        Me.Controls.Add(Me.cbCreateAction)
        Me.Controls.Add(Me.lAction)
        Me.Controls.Add(Me.safaction)
        Me.Controls.Add(Me.cListID)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbEmail)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.safEmailTemplate)
        Me.Controls.Add(Me.cTemplID)
        Me.Controls.Add(Me.cmdPrintLetters)
        Me.Controls.Add(Me.cmdPrintList)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Update1)
        Me.Controls.Add(Me.Label6)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(-102, 30)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "List Processing Screen (XC.148.00)"
        Me.Frame3.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.SAFGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
