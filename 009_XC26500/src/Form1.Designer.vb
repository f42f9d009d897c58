<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cbTarget As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cbBrowse As System.Windows.Forms.Button
    Public WithEvents cTEMPLTYPE As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cTEMPLPATH As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cTEMPLDESC As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cTemplateID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents lTarget As System.Windows.Forms.Label
    Public WithEvents lNote As System.Windows.Forms.Label
    Public WithEvents lTemplate As System.Windows.Forms.Label
    Public WithEvents lTEMPLDESC As System.Windows.Forms.Label
    Public WithEvents lTEMPLPATH As System.Windows.Forms.Label
    Public WithEvents lTEMPLTYPE As System.Windows.Forms.Label
    Public WithEvents fmeUserID As System.Windows.Forms.GroupBox
    Public WithEvents cDatafield As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cBOOKMARK As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents spread1 As Microsoft.Dynamics.SL.Controls.DSLGrid
    Public WithEvents lBOOKMARK As System.Windows.Forms.Label
    Public WithEvents lDATAFIELD As System.Windows.Forms.Label
    Public WithEvents lTEMPLID As System.Windows.Forms.Label
    Public WithEvents fraTemplD As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Update1 As Microsoft.Dynamics.SL.Controls.DSLUpdate
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fmeUserID = New System.Windows.Forms.GroupBox()
        Me.cbTarget = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cbBrowse = New System.Windows.Forms.Button()
        Me.cTEMPLTYPE = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cTEMPLPATH = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cTEMPLDESC = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cTemplateID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.lTarget = New System.Windows.Forms.Label()
        Me.lNote = New System.Windows.Forms.Label()
        Me.lTemplate = New System.Windows.Forms.Label()
        Me.lTEMPLDESC = New System.Windows.Forms.Label()
        Me.lTEMPLPATH = New System.Windows.Forms.Label()
        Me.lTEMPLTYPE = New System.Windows.Forms.Label()
        Me.fraTemplD = New System.Windows.Forms.GroupBox()
        Me.cDatafield = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cBOOKMARK = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.spread1 = New Microsoft.Dynamics.SL.Controls.DSLGrid()
        Me.lBOOKMARK = New System.Windows.Forms.Label()
        Me.lDATAFIELD = New System.Windows.Forms.Label()
        Me.lTEMPLID = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Update1 = New Microsoft.Dynamics.SL.Controls.DSLUpdate()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.fmeUserID.SuspendLayout()
        Me.fraTemplD.SuspendLayout()
        CType(Me.spread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fmeUserID
        '
        Me.fmeUserID.BackColor = System.Drawing.SystemColors.Control
        Me.fmeUserID.Controls.Add(Me.cbTarget)
        Me.fmeUserID.Controls.Add(Me.cbBrowse)
        Me.fmeUserID.Controls.Add(Me.cTEMPLTYPE)
        Me.fmeUserID.Controls.Add(Me.cTEMPLPATH)
        Me.fmeUserID.Controls.Add(Me.cTEMPLDESC)
        Me.fmeUserID.Controls.Add(Me.cTemplateID)
        Me.fmeUserID.Controls.Add(Me.lTarget)
        Me.fmeUserID.Controls.Add(Me.lNote)
        Me.fmeUserID.Controls.Add(Me.lTemplate)
        Me.fmeUserID.Controls.Add(Me.lTEMPLDESC)
        Me.fmeUserID.Controls.Add(Me.lTEMPLPATH)
        Me.fmeUserID.Controls.Add(Me.lTEMPLTYPE)
        Me.fmeUserID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmeUserID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fmeUserID.Location = New System.Drawing.Point(16, 16)
        Me.fmeUserID.Name = "fmeUserID"
        Me.fmeUserID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmeUserID.Size = New System.Drawing.Size(505, 193)
        Me.fmeUserID.TabIndex = 0
        Me.fmeUserID.TabStop = False
        '
        'cbTarget
        '
        Me.cbTarget.Blankerr = True
        Me.cbTarget.Default = "0; ""%""; 0; 127; 0"
        Me.cbTarget.FieldName = """bxtempl.templtarget""; 0; 0; 0"
        Me.cbTarget.List = "%;All,C;Customer Only"
        Me.cbTarget.Location = New System.Drawing.Point(264, 48)
        Me.cbTarget.Name = "cbTarget"
        Me.cbTarget.Size = New System.Drawing.Size(113, 21)
        Me.cbTarget.TabIndex = 5
        '
        'cbBrowse
        '
        Me.cbBrowse.BackColor = System.Drawing.SystemColors.Control
        Me.cbBrowse.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBrowse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbBrowse.Location = New System.Drawing.Point(473, 152)
        Me.cbBrowse.Name = "cbBrowse"
        Me.cbBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbBrowse.Size = New System.Drawing.Size(25, 25)
        Me.cbBrowse.TabIndex = 7
        Me.cbBrowse.Text = "..."
        Me.cbBrowse.UseVisualStyleBackColor = False
        '
        'cTEMPLTYPE
        '
        Me.cTEMPLTYPE.Default = "0; ""DO""; 0; 127; 0"
        Me.cTEMPLTYPE.FieldName = """bXTEMPL.TEMPLTYPE""; 0; 0; 0"
        Me.cTEMPLTYPE.Heading = "Template Type"
        Me.cTEMPLTYPE.List = "DO;Word Document,EM;Email"
        Me.cTEMPLTYPE.Location = New System.Drawing.Point(64, 48)
        Me.cTEMPLTYPE.Name = "cTEMPLTYPE"
        Me.cTEMPLTYPE.Size = New System.Drawing.Size(134, 21)
        Me.cTEMPLTYPE.TabIndex = 4
        '
        'cTEMPLPATH
        '
        Me.cTEMPLPATH.Default = ""
        Me.cTEMPLPATH.FieldName = """bXTEMPL.TEMPLPATH""; 0; 0; 0"
        Me.cTEMPLPATH.Heading = "Template Path"
        Me.cTEMPLPATH.Location = New System.Drawing.Point(8, 152)
        Me.cTEMPLPATH.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cTEMPLPATH.Name = "cTEMPLPATH"
        Me.cTEMPLPATH.Size = New System.Drawing.Size(459, 21)
        Me.cTEMPLPATH.TabIndex = 6
        Me.cTEMPLPATH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cTEMPLPATH.TextLength = 120
        '
        'cTEMPLDESC
        '
        Me.cTEMPLDESC.Default = ""
        Me.cTEMPLDESC.FieldName = """bXTEMPL.TEMPLDESC""; 0; 0; 0"
        Me.cTEMPLDESC.Heading = "Template Desc"
        Me.cTEMPLDESC.Location = New System.Drawing.Point(232, 16)
        Me.cTEMPLDESC.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cTEMPLDESC.Name = "cTEMPLDESC"
        Me.cTEMPLDESC.Size = New System.Drawing.Size(250, 21)
        Me.cTEMPLDESC.TabIndex = 3
        Me.cTEMPLDESC.TextLength = 30
        '
        'cTemplateID
        '
        Me.cTemplateID.Blankerr = True
        Me.cTemplateID.Default = ""
        Me.cTemplateID.FieldName = """bxtempl.templid""; 0; 0; 0"
        Me.cTemplateID.Level = "0,k"
        Me.cTemplateID.Location = New System.Drawing.Point(64, 16)
        Me.cTemplateID.Mask = "UUUUUUUUUU"
        Me.cTemplateID.Name = "cTemplateID"
        Me.cTemplateID.PV = """xtempl_all"", ""%""; 0; 127; 0; 0,"
        Me.cTemplateID.Size = New System.Drawing.Size(105, 21)
        Me.cTemplateID.TabIndex = 2
        Me.cTemplateID.TextLength = 10
        '
        'lTarget
        '
        Me.lTarget.BackColor = System.Drawing.SystemColors.Control
        Me.lTarget.Cursor = System.Windows.Forms.Cursors.Default
        Me.lTarget.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTarget.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTarget.Location = New System.Drawing.Point(216, 48)
        Me.lTarget.Name = "lTarget"
        Me.lTarget.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lTarget.Size = New System.Drawing.Size(41, 17)
        Me.lTarget.TabIndex = 24
        Me.lTarget.Text = "Target:"
        '
        'lNote
        '
        Me.lNote.BackColor = System.Drawing.SystemColors.Control
        Me.lNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.lNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lNote.Location = New System.Drawing.Point(8, 80)
        Me.lNote.Name = "lNote"
        Me.lNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lNote.Size = New System.Drawing.Size(449, 41)
        Me.lNote.TabIndex = 23
        Me.lNote.Text = "** When creating an email template, create a plain text document with bookmarks i" &
    "n ALL CAPS     surrounded with tilde's (ie ~MYMARK~)"
        '
        'lTemplate
        '
        Me.lTemplate.BackColor = System.Drawing.SystemColors.Control
        Me.lTemplate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lTemplate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTemplate.Location = New System.Drawing.Point(8, 16)
        Me.lTemplate.Name = "lTemplate"
        Me.lTemplate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lTemplate.Size = New System.Drawing.Size(57, 17)
        Me.lTemplate.TabIndex = 1
        Me.lTemplate.Text = "Template:"
        '
        'lTEMPLDESC
        '
        Me.lTEMPLDESC.AutoSize = True
        Me.lTEMPLDESC.BackColor = System.Drawing.SystemColors.Control
        Me.lTEMPLDESC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lTEMPLDESC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTEMPLDESC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTEMPLDESC.Location = New System.Drawing.Point(192, 16)
        Me.lTEMPLDESC.Name = "lTEMPLDESC"
        Me.lTEMPLDESC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lTEMPLDESC.Size = New System.Drawing.Size(34, 13)
        Me.lTEMPLDESC.TabIndex = 16
        Me.lTEMPLDESC.Tag = "bXTEMPL.TEMPLDESC"
        Me.lTEMPLDESC.Text = "Desc:"
        '
        'lTEMPLPATH
        '
        Me.lTEMPLPATH.AutoSize = True
        Me.lTEMPLPATH.BackColor = System.Drawing.SystemColors.Control
        Me.lTEMPLPATH.Cursor = System.Windows.Forms.Cursors.Default
        Me.lTEMPLPATH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTEMPLPATH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTEMPLPATH.Location = New System.Drawing.Point(8, 128)
        Me.lTEMPLPATH.Name = "lTEMPLPATH"
        Me.lTEMPLPATH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lTEMPLPATH.Size = New System.Drawing.Size(80, 13)
        Me.lTEMPLPATH.TabIndex = 17
        Me.lTEMPLPATH.Tag = "bXTEMPL.TEMPLPATH"
        Me.lTEMPLPATH.Text = "Template Path:"
        '
        'lTEMPLTYPE
        '
        Me.lTEMPLTYPE.AutoSize = True
        Me.lTEMPLTYPE.BackColor = System.Drawing.SystemColors.Control
        Me.lTEMPLTYPE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lTEMPLTYPE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTEMPLTYPE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTEMPLTYPE.Location = New System.Drawing.Point(8, 48)
        Me.lTEMPLTYPE.Name = "lTEMPLTYPE"
        Me.lTEMPLTYPE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lTEMPLTYPE.Size = New System.Drawing.Size(35, 13)
        Me.lTEMPLTYPE.TabIndex = 18
        Me.lTEMPLTYPE.Tag = "bXTEMPL.TEMPLTYPE"
        Me.lTEMPLTYPE.Text = "Type:"
        '
        'fraTemplD
        '
        Me.fraTemplD.BackColor = System.Drawing.SystemColors.Control
        Me.fraTemplD.Controls.Add(Me.cDatafield)
        Me.fraTemplD.Controls.Add(Me.cBOOKMARK)
        Me.fraTemplD.Controls.Add(Me.spread1)
        Me.fraTemplD.Controls.Add(Me.lBOOKMARK)
        Me.fraTemplD.Controls.Add(Me.lDATAFIELD)
        Me.fraTemplD.Controls.Add(Me.lTEMPLID)
        Me.fraTemplD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTemplD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.fraTemplD.Location = New System.Drawing.Point(16, 216)
        Me.fraTemplD.Name = "fraTemplD"
        Me.fraTemplD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraTemplD.Size = New System.Drawing.Size(505, 249)
        Me.fraTemplD.TabIndex = 9
        Me.fraTemplD.TabStop = False
        Me.fraTemplD.Text = "Template Details"
        '
        'cDatafield
        '
        Me.cDatafield.Default = ""
        Me.cDatafield.FieldName = """bXTEMPLD.DATAFIELD""; 0; 0; 0"
        Me.cDatafield.Heading = "Data Field"
        Me.cDatafield.Level = "1"
        Me.cDatafield.Location = New System.Drawing.Point(88, 72)
        Me.cDatafield.Mask = "WWWWWWWWWW"
        Me.cDatafield.Name = "cDatafield"
        Me.cDatafield.PV = """xDocFields_all"", ""bxtempl.templtarget""; 0; 0; 0; 0,"
        Me.cDatafield.Size = New System.Drawing.Size(153, 19)
        Me.cDatafield.TabIndex = 22
        Me.cDatafield.TextLength = 10
        '
        'cBOOKMARK
        '
        Me.cBOOKMARK.Blankerr = True
        Me.cBOOKMARK.Default = ""
        Me.cBOOKMARK.FieldName = """bXTEMPLD.BOOKMARK""; 0; 0; 0"
        Me.cBOOKMARK.Heading = "Book Mark"
        Me.cBOOKMARK.Level = "1,k"
        Me.cBOOKMARK.Location = New System.Drawing.Point(88, 40)
        Me.cBOOKMARK.Mask = "UUUUUUUUUUUUUUU"
        Me.cBOOKMARK.Name = "cBOOKMARK"
        Me.cBOOKMARK.Size = New System.Drawing.Size(125, 21)
        Me.cBOOKMARK.TabIndex = 11
        Me.cBOOKMARK.TextLength = 15
        '
        'spread1
        '
        Me.spread1.Location = New System.Drawing.Point(432, 176)
        Me.spread1.Name = "spread1"
        Me.spread1.OcxState = CType(resources.GetObject("spread1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.spread1.Size = New System.Drawing.Size(33, 33)
        Me.spread1.SetSLDBNav(Me.spread1, """select * from xtempld where templid = @parm1 and bookmark like @parm2 order by " &
        "bookmark"", ""bxtempl.templid""; 0; 0; 0; 0, ""bxtempld.bookmark""; 0; 0; 0; 1,")
        Me.spread1.TabIndex = 10
        '
        'lBOOKMARK
        '
        Me.lBOOKMARK.AutoSize = True
        Me.lBOOKMARK.BackColor = System.Drawing.SystemColors.Control
        Me.lBOOKMARK.Cursor = System.Windows.Forms.Cursors.Default
        Me.lBOOKMARK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lBOOKMARK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lBOOKMARK.Location = New System.Drawing.Point(24, 40)
        Me.lBOOKMARK.Name = "lBOOKMARK"
        Me.lBOOKMARK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lBOOKMARK.Size = New System.Drawing.Size(60, 13)
        Me.lBOOKMARK.TabIndex = 19
        Me.lBOOKMARK.Tag = "bXTEMPLD.BOOKMARK"
        Me.lBOOKMARK.Text = "Book Mark:"
        '
        'lDATAFIELD
        '
        Me.lDATAFIELD.AutoSize = True
        Me.lDATAFIELD.BackColor = System.Drawing.SystemColors.Control
        Me.lDATAFIELD.Cursor = System.Windows.Forms.Cursors.Default
        Me.lDATAFIELD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDATAFIELD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lDATAFIELD.Location = New System.Drawing.Point(24, 72)
        Me.lDATAFIELD.Name = "lDATAFIELD"
        Me.lDATAFIELD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lDATAFIELD.Size = New System.Drawing.Size(59, 13)
        Me.lDATAFIELD.TabIndex = 20
        Me.lDATAFIELD.Tag = "bXTEMPLD.DATAFIELD"
        Me.lDATAFIELD.Text = "Data Field:"
        '
        'lTEMPLID
        '
        Me.lTEMPLID.AutoSize = True
        Me.lTEMPLID.BackColor = System.Drawing.SystemColors.Control
        Me.lTEMPLID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lTEMPLID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTEMPLID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lTEMPLID.Location = New System.Drawing.Point(32, 112)
        Me.lTEMPLID.Name = "lTEMPLID"
        Me.lTEMPLID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lTEMPLID.Size = New System.Drawing.Size(0, 13)
        Me.lTEMPLID.TabIndex = 21
        Me.lTEMPLID.Tag = "bXTEMPLD.TEMPLID"
        Me.lTEMPLID.Visible = False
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
        Me.Command1.Size = New System.Drawing.Size(521, 465)
        Me.Command1.TabIndex = 12
        Me.Command1.TabStop = False
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Update1
        '
        Me.Update1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Update1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update1.Image = CType(resources.GetObject("Update1.Image"), System.Drawing.Image)
        Me.Update1.Levels = "Template;N,Details;D"
        Me.Update1.Location = New System.Drawing.Point(320, 0)
        Me.Update1.Name = "Update1"
        Me.Update1.Size = New System.Drawing.Size(25, 25)
        Me.Update1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Update1.TabIndex = 13
        Me.Update1.TabStop = False
        Me.Update1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(532, 484)
        Me.Controls.Add(Me.fmeUserID)
        Me.Controls.Add(Me.fraTemplD)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Update1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(-102, 31)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Template Maintenance (XC.265.00)"
        Me.fmeUserID.ResumeLayout(False)
        Me.fmeUserID.PerformLayout()
        Me.fraTemplD.ResumeLayout(False)
        Me.fraTemplD.PerformLayout()
        CType(Me.spread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
End Class
