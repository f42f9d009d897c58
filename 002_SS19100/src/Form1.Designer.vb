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
    Public WithEvents cUsrCount As Microsoft.Dynamics.SL.Controls.DSLInteger
    Public WithEvents cKey As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cModule As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents spread1 As Microsoft.Dynamics.SL.Controls.DSLGrid
    Public WithEvents lUsrCount As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lModule As System.Windows.Forms.Label
    Public WithEvents fraModules As System.Windows.Forms.GroupBox
    Public WithEvents Update1 As Microsoft.Dynamics.SL.Controls.DSLUpdate
    Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraModules = New System.Windows.Forms.GroupBox()
        Me.cUsrCount = New Microsoft.Dynamics.SL.Controls.DSLInteger()
        Me.cKey = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cModule = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.spread1 = New Microsoft.Dynamics.SL.Controls.DSLGrid()
        Me.lUsrCount = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lModule = New System.Windows.Forms.Label()
        Me.Update1 = New Microsoft.Dynamics.SL.Controls.DSLUpdate()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.fraModules.SuspendLayout()
        CType(Me.spread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraModules
        '
        Me.fraModules.BackColor = System.Drawing.SystemColors.Control
        Me.fraModules.Controls.Add(Me.cUsrCount)
        Me.fraModules.Controls.Add(Me.cKey)
        Me.fraModules.Controls.Add(Me.cModule)
        Me.fraModules.Controls.Add(Me.spread1)
        Me.fraModules.Controls.Add(Me.lUsrCount)
        Me.fraModules.Controls.Add(Me.Label1)
        Me.fraModules.Controls.Add(Me.lModule)
        Me.fraModules.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraModules.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraModules.Location = New System.Drawing.Point(6, 4)
        Me.fraModules.Name = "fraModules"
        Me.fraModules.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraModules.Size = New System.Drawing.Size(585, 287)
        Me.fraModules.TabIndex = 4
        Me.fraModules.TabStop = False
        '
        'cUsrCount
        '
        Me.cUsrCount.Default = "0; ""0""; 0; 127; 0"
        Me.cUsrCount.Enabled = False
        Me.cUsrCount.FieldName = """bxssreg.usrcnt""; 0; 0; 0"
        Me.cUsrCount.Heading = "Reg Users"
        Me.cUsrCount.Location = New System.Drawing.Point(108, 85)
        Me.cUsrCount.Max = 2147483647
        Me.cUsrCount.Min = -2147483648
        Me.cUsrCount.Name = "cUsrCount"
        Me.cUsrCount.Size = New System.Drawing.Size(86, 20)
        Me.cUsrCount.SpinIncrement = CType(0, Short)
        Me.cUsrCount.TabIndex = 10
        Me.cUsrCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cUsrCount.Visible = False
        '
        'cKey
        '
        Me.cKey.Blankerr = True
        Me.cKey.Default = ""
        Me.cKey.FieldName = """bxssreg.regkey""; 0; 0; 0"
        Me.cKey.Heading = "Registration Key"
        Me.cKey.Location = New System.Drawing.Point(107, 57)
        Me.cKey.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cKey.Name = "cKey"
        Me.cKey.Size = New System.Drawing.Size(323, 21)
        Me.cKey.TabIndex = 9
        Me.cKey.TextLength = 50
        '
        'cModule
        '
        Me.cModule.Blankerr = True
        Me.cModule.Default = ""
        Me.cModule.FieldName = """bxssreg.module""; 0; 0; 0"
        Me.cModule.Heading = "Module"
        Me.cModule.Level = "0,k"
        Me.cModule.Location = New System.Drawing.Point(107, 28)
        Me.cModule.Mask = "UUUUUUUUUU"
        Me.cModule.Name = "cModule"
        Me.cModule.Size = New System.Drawing.Size(157, 21)
        Me.cModule.TabIndex = 6
        Me.cModule.TextLength = 10
        '
        'spread1
        '
        Me.spread1.Location = New System.Drawing.Point(359, 170)
        Me.spread1.Name = "spread1"
        Me.spread1.OcxState = CType(resources.GetObject("spread1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.spread1.Size = New System.Drawing.Size(138, 57)
        Me.spread1.SetSLDBNav(Me.spread1, """select * from xssreg where module like @parm1 order by module"", ""bxssreg.module""; 0; 0; 0; 1,")
        Me.spread1.TabIndex = 5
        '
        'lUsrCount
        '
        Me.lUsrCount.BackColor = System.Drawing.SystemColors.Control
        Me.lUsrCount.Cursor = System.Windows.Forms.Cursors.Default
        Me.lUsrCount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lUsrCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lUsrCount.Location = New System.Drawing.Point(12, 86)
        Me.lUsrCount.Name = "lUsrCount"
        Me.lUsrCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lUsrCount.Size = New System.Drawing.Size(91, 19)
        Me.lUsrCount.TabIndex = 11
        Me.lUsrCount.Text = "Registered Users:"
        Me.lUsrCount.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(61, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Key:"
        '
        'lModule
        '
        Me.lModule.BackColor = System.Drawing.SystemColors.Control
        Me.lModule.Cursor = System.Windows.Forms.Cursors.Default
        Me.lModule.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lModule.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lModule.Location = New System.Drawing.Point(11, 31)
        Me.lModule.Name = "lModule"
        Me.lModule.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lModule.Size = New System.Drawing.Size(72, 22)
        Me.lModule.TabIndex = 7
        Me.lModule.Text = "Module:"
        '
        'Update1
        '
        Me.Update1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Update1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update1.Image = CType(resources.GetObject("Update1.Image"), System.Drawing.Image)
        Me.Update1.Levels = "Module;D"
        Me.Update1.Location = New System.Drawing.Point(-1, 0)
        Me.Update1.Name = "Update1"
        Me.Update1.Size = New System.Drawing.Size(25, 25)
        Me.Update1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Update1.TabIndex = 5
        Me.Update1.TabStop = False
        Me.Update1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(594, 299)
        Me.Controls.Add(Me.fraModules)
        Me.Controls.Add(Me.Update1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Alvinix Module Registration (SS.191.00)"
        Me.fraModules.ResumeLayout(False)
        CType(Me.spread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
