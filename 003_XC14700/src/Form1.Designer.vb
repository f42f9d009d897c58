Namespace XC14700
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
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
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmd_browse As System.Windows.Forms.Button
    Public WithEvents cDefAddAction As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cDefFilePath As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Update1 As Microsoft.Dynamics.SL.Controls.DSLUpdate
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cesaSelectedFormatName = New System.Windows.Forms.Label()
        Me.cesaFileName = New System.Windows.Forms.Label()
        Me.cStatementFileNameLBL = New System.Windows.Forms.Label()
        Me.cmd_browse = New System.Windows.Forms.Button()
        Me.cDefAddAction = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cDefFilePath = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Update1 = New Microsoft.Dynamics.SL.Controls.DSLUpdate()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Frame1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Panel1)
        Me.Frame1.Controls.Add(Me.cmd_browse)
        Me.Frame1.Controls.Add(Me.cDefAddAction)
        Me.Frame1.Controls.Add(Me.cDefFilePath)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(0, 0)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(583, 302)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cesaSelectedFormatName)
        Me.Panel1.Controls.Add(Me.cesaFileName)
        Me.Panel1.Controls.Add(Me.cStatementFileNameLBL)
        Me.Panel1.Location = New System.Drawing.Point(12, 124)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(564, 153)
        Me.Panel1.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(295, 25)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "AR Statement Attachement Setup"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(4, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(253, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Selected Format Name:"
        '
        'cesaSelectedFormatName
        '
        Me.cesaSelectedFormatName.BackColor = System.Drawing.SystemColors.Control
        Me.cesaSelectedFormatName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cesaSelectedFormatName.Cursor = System.Windows.Forms.Cursors.Default
        Me.cesaSelectedFormatName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cesaSelectedFormatName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cesaSelectedFormatName.Location = New System.Drawing.Point(4, 96)
        Me.cesaSelectedFormatName.Name = "cesaSelectedFormatName"
        Me.cesaSelectedFormatName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cesaSelectedFormatName.Size = New System.Drawing.Size(556, 17)
        Me.cesaSelectedFormatName.TabIndex = 11
        Me.cesaSelectedFormatName.Text = "[ ]"
        '
        'cesaFileName
        '
        Me.cesaFileName.BackColor = System.Drawing.SystemColors.Control
        Me.cesaFileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.cesaFileName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cesaFileName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cesaFileName.Location = New System.Drawing.Point(4, 25)
        Me.cesaFileName.Name = "cesaFileName"
        Me.cesaFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cesaFileName.Size = New System.Drawing.Size(253, 17)
        Me.cesaFileName.TabIndex = 10
        Me.cesaFileName.Text = "Path To AR Statement Report File Name:"
        '
        'cStatementFileNameLBL
        '
        Me.cStatementFileNameLBL.BackColor = System.Drawing.SystemColors.Control
        Me.cStatementFileNameLBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cStatementFileNameLBL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cStatementFileNameLBL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cStatementFileNameLBL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cStatementFileNameLBL.Location = New System.Drawing.Point(4, 42)
        Me.cStatementFileNameLBL.Name = "cStatementFileNameLBL"
        Me.cStatementFileNameLBL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cStatementFileNameLBL.Size = New System.Drawing.Size(556, 17)
        Me.cStatementFileNameLBL.TabIndex = 9
        Me.cStatementFileNameLBL.Text = "[ ]"
        '
        'cmd_browse
        '
        Me.cmd_browse.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_browse.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_browse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_browse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_browse.Location = New System.Drawing.Point(118, 79)
        Me.cmd_browse.Name = "cmd_browse"
        Me.cmd_browse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_browse.Size = New System.Drawing.Size(89, 25)
        Me.cmd_browse.TabIndex = 9
        Me.cmd_browse.Text = "File Browse"
        Me.cmd_browse.UseVisualStyleBackColor = False
        '
        'cDefAddAction
        '
        Me.cDefAddAction.DBNav = """"","
        Me.cDefAddAction.Default = ""
        Me.cDefAddAction.FieldName = """bxarcolpalsetup.DefAddAction""; 0; 0; 0"
        Me.cDefAddAction.Location = New System.Drawing.Point(118, 17)
        Me.cDefAddAction.Mask = "UUUUUUUUUU"
        Me.cDefAddAction.Name = "cDefAddAction"
        Me.cDefAddAction.PV = """XAction_active"","
        Me.cDefAddAction.Size = New System.Drawing.Size(129, 21)
        Me.cDefAddAction.TabIndex = 1
        Me.cDefAddAction.TextLength = 10
        '
        'cDefFilePath
        '
        Me.cDefFilePath.DBNav = """"","
        Me.cDefFilePath.Default = ""
        Me.cDefFilePath.FieldName = """bxarcolpalsetup.DefFilePath""; 0; 0; 0"
        Me.cDefFilePath.Location = New System.Drawing.Point(118, 52)
        Me.cDefFilePath.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cDefFilePath.Name = "cDefFilePath"
        Me.cDefFilePath.PV = """"","
        Me.cDefFilePath.Size = New System.Drawing.Size(459, 21)
        Me.cDefFilePath.TabIndex = 7
        Me.cDefFilePath.TextLength = 80
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(103, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Default File Path:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(145, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Default Action ID:"
        '
        'Update1
        '
        Me.Update1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Update1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update1.Image = CType(resources.GetObject("Update1.Image"), System.Drawing.Image)
        Me.Update1.Levels = "Setup;C"
        Me.Update1.Location = New System.Drawing.Point(0, 8)
        Me.Update1.Name = "Update1"
        Me.Update1.Size = New System.Drawing.Size(25, 25)
        Me.Update1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Update1.TabIndex = 1
        Me.Update1.TabStop = False
        Me.Update1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(588, 318)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Update1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "AR Collections Manager Setup Screen (XC.147.00)"
        Me.Frame1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents cStatementFileNameLBL As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents cesaSelectedFormatName As System.Windows.Forms.Label
    Public WithEvents cesaFileName As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
