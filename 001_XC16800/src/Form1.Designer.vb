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

    Public DynamicsSLTemplateDialog As New My.DynamicsSLTemplateForm
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cNextCotactNumDays As Microsoft.Dynamics.SL.Controls.DSLInteger
    Public WithEvents cActionType As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents cActionDesc As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents cACTIONID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents Spread1 As Microsoft.Dynamics.SL.Controls.DSLGrid
    Public WithEvents cActionStatus As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lActionID As System.Windows.Forms.Label
    Public WithEvents lDescr As System.Windows.Forms.Label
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
        Me.cNextCotactNumDays = New Microsoft.Dynamics.SL.Controls.DSLInteger()
        Me.cActionType = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.cActionDesc = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.cACTIONID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Spread1 = New Microsoft.Dynamics.SL.Controls.DSLGrid()
        Me.cActionStatus = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lActionID = New System.Windows.Forms.Label()
        Me.lDescr = New System.Windows.Forms.Label()
        Me.Update1 = New Microsoft.Dynamics.SL.Controls.DSLUpdate()
        Me.SAFHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cUserName = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cStatus1 = New Microsoft.Dynamics.SL.Controls.DSLCombo()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cUserID = New Microsoft.Dynamics.SL.Controls.DSLMaskedText()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Spread2 = New Microsoft.Dynamics.SL.Controls.DSLGrid()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Frame1.SuspendLayout()
        CType(Me.Spread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Spread2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cNextCotactNumDays)
        Me.Frame1.Controls.Add(Me.cActionType)
        Me.Frame1.Controls.Add(Me.cActionDesc)
        Me.Frame1.Controls.Add(Me.cACTIONID)
        Me.Frame1.Controls.Add(Me.Spread1)
        Me.Frame1.Controls.Add(Me.cActionStatus)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.lActionID)
        Me.Frame1.Controls.Add(Me.lDescr)
        Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(657, 209)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        'cNextCotactNumDays
        '
        Me.cNextCotactNumDays.Default = ""
        Me.cNextCotactNumDays.FieldName = """bXAction.NextCotactNumDays""; 0; 0; 0"
        Me.cNextCotactNumDays.Heading = "Next Contact # Days"
        Me.cNextCotactNumDays.Location = New System.Drawing.Point(136, 64)
        Me.cNextCotactNumDays.Max = 2147483647.0R
        Me.cNextCotactNumDays.Min = -2147483648.0R
        Me.cNextCotactNumDays.Name = "cNextCotactNumDays"
        Me.cNextCotactNumDays.Size = New System.Drawing.Size(105, 19)
        Me.cNextCotactNumDays.SpinIncrement = CType(0, Short)
        Me.cNextCotactNumDays.TabIndex = 3
        Me.cNextCotactNumDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cActionType
        '
        Me.cActionType.Default = "0; ""N""; 0; 127; 0"
        Me.cActionType.FieldName = """bxaction.Actiontype""; 0; 0; 0"
        Me.cActionType.Heading = "Type"
        Me.cActionType.List = "N;None,R;Reminder,T;ToDo"
        Me.cActionType.Location = New System.Drawing.Point(136, 112)
        Me.cActionType.Name = "cActionType"
        Me.cActionType.Size = New System.Drawing.Size(105, 21)
        Me.cActionType.TabIndex = 5
        Me.cActionType.Visible = False
        '
        'cActionDesc
        '
        Me.cActionDesc.Default = ""
        Me.cActionDesc.FieldName = """bXAction.ActionDesc""; 0; 0; 0"
        Me.cActionDesc.Heading = "Description"
        Me.cActionDesc.Location = New System.Drawing.Point(136, 40)
        Me.cActionDesc.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cActionDesc.Name = "cActionDesc"
        Me.cActionDesc.PV = """"","
        Me.cActionDesc.Size = New System.Drawing.Size(285, 21)
        Me.cActionDesc.TabIndex = 2
        Me.cActionDesc.TextLength = 30
        '
        'cACTIONID
        '
        Me.cACTIONID.Blankerr = True
        Me.cACTIONID.Default = ""
        Me.cACTIONID.FieldName = """bXAction.ActionID""; 0; 0; 0"
        Me.cACTIONID.Heading = "Action ID"
        Me.cACTIONID.Level = "0,k"
        Me.cACTIONID.Location = New System.Drawing.Point(136, 16)
        Me.cACTIONID.Mask = "UUUUUUUUUU"
        Me.cACTIONID.Name = "cACTIONID"
        Me.cACTIONID.PV = """XAction_All"","
        Me.cACTIONID.Size = New System.Drawing.Size(117, 21)
        Me.cACTIONID.TabIndex = 1
        Me.cACTIONID.TextLength = 10
        '
        'Spread1
        '
        Me.Spread1.Location = New System.Drawing.Point(50, 153)
        Me.Spread1.Name = "Spread1"
        Me.Spread1.OcxState = CType(resources.GetObject("Spread1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Spread1.Size = New System.Drawing.Size(161, 33)
        Me.Spread1.SetSLDBNav(Me.Spread1, """XAction_All"", ""bXAction.ActionID""; 0; 0; 0; 1,")
        Me.Spread1.TabIndex = 10
        '
        'cActionStatus
        '
        Me.cActionStatus.Default = "0; ""A""; 0; 127; 0"
        Me.cActionStatus.FieldName = """bxaction.Actionstatus""; 0; 0; 0"
        Me.cActionStatus.Heading = "Status"
        Me.cActionStatus.List = "A;Active,I;Inactive"
        Me.cActionStatus.Location = New System.Drawing.Point(136, 88)
        Me.cActionStatus.Name = "cActionStatus"
        Me.cActionStatus.Size = New System.Drawing.Size(105, 21)
        Me.cActionStatus.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(113, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Tag = "bXCARRIER.VENDORID"
        Me.Label3.Text = "Next Contact # Days:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Tag = "bXCARRIER.VENDORID"
        Me.Label2.Text = "Status:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Tag = "bXCARRIER.VENDORID"
        Me.Label1.Text = "Type:"
        Me.Label1.Visible = False
        '
        'lActionID
        '
        Me.lActionID.AutoSize = True
        Me.lActionID.BackColor = System.Drawing.SystemColors.Control
        Me.lActionID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lActionID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lActionID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lActionID.Location = New System.Drawing.Point(9, 17)
        Me.lActionID.Name = "lActionID"
        Me.lActionID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lActionID.Size = New System.Drawing.Size(55, 13)
        Me.lActionID.TabIndex = 11
        Me.lActionID.Tag = "bXCARRIER.CARRIERID"
        Me.lActionID.Text = "Action ID:"
        '
        'lDescr
        '
        Me.lDescr.AutoSize = True
        Me.lDescr.BackColor = System.Drawing.SystemColors.Control
        Me.lDescr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lDescr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDescr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lDescr.Location = New System.Drawing.Point(8, 40)
        Me.lDescr.Name = "lDescr"
        Me.lDescr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lDescr.Size = New System.Drawing.Size(64, 13)
        Me.lDescr.TabIndex = 12
        Me.lDescr.Tag = "bXCARRIER.VENDORID"
        Me.lDescr.Text = "Description:"
        '
        'Update1
        '
        Me.Update1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Update1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update1.Image = CType(resources.GetObject("Update1.Image"), System.Drawing.Image)
        Me.Update1.Levels = "Carrier;DA,Users;DA"
        Me.Update1.Location = New System.Drawing.Point(19, 309)
        Me.Update1.Name = "Update1"
        Me.Update1.Size = New System.Drawing.Size(25, 25)
        Me.Update1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Update1.TabIndex = 1
        Me.Update1.TabStop = False
        Me.Update1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cUserName)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cStatus1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cUserID)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Spread2)
        Me.Panel1.Location = New System.Drawing.Point(8, 223)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(657, 259)
        Me.Panel1.TabIndex = 2
        '
        'cUserName
        '
        Me.cUserName.Default = ""
        Me.cUserName.Enabled = False
        Me.cUserName.FieldName = """bxunbound.UserName""; 0; 0; 50"
        Me.cUserName.Heading = "Name"
        Me.cUserName.Level = "1"
        Me.cUserName.Location = New System.Drawing.Point(115, 41)
        Me.cUserName.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cUserName.Name = "cUserName"
        Me.cUserName.PV = """"","
        Me.cUserName.Size = New System.Drawing.Size(285, 21)
        Me.cUserName.TabIndex = 17
        Me.cUserName.TextLength = 50
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(54, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Tag = ""
        Me.Label6.Text = "Name:"
        '
        'cStatus1
        '
        Me.cStatus1.Default = "0; ""A""; 0; 127; 0"
        Me.cStatus1.FieldName = """bxnaActionUsr.Status""; 0; 0; 0"
        Me.cStatus1.Heading = "Status"
        Me.cStatus1.Level = "1"
        Me.cStatus1.List = "A;Active,I;Inactive"
        Me.cStatus1.Location = New System.Drawing.Point(115, 68)
        Me.cStatus1.Name = "cStatus1"
        Me.cStatus1.Size = New System.Drawing.Size(105, 21)
        Me.cStatus1.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(54, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Tag = "bXCARRIER.VENDORID"
        Me.Label5.Text = "Status:"
        '
        'cUserID
        '
        Me.cUserID.Blankerr = True
        Me.cUserID.Default = ""
        Me.cUserID.FieldName = """bXnaActionUsr.UserID""; 0; 0; 0"
        Me.cUserID.Heading = "Assigned User ID"
        Me.cUserID.Level = "1,k"
        Me.cUserID.Location = New System.Drawing.Point(115, 14)
        Me.cUserID.Mask = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.cUserID.Name = "cUserID"
        Me.cUserID.PV = """userrec_type_userID"", ""U""; 0; 127; 0; 0, "
        Me.cUserID.Size = New System.Drawing.Size(161, 21)
        Me.cUserID.TabIndex = 13
        Me.cUserID.TextLength = 47
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(3, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Tag = ""
        Me.Label4.Text = "Assigned User ID:"
        '
        'Spread2
        '
        Me.Spread2.Location = New System.Drawing.Point(224, 176)
        Me.Spread2.Name = "Spread2"
        Me.Spread2.OcxState = CType(resources.GetObject("Spread2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Spread2.Size = New System.Drawing.Size(161, 33)
        Me.Spread2.SetSLDBNav(Me.Spread2, """XActionUsr_ActionID"", ""bXAction.ActionID""; 0; 0; 0; 0, ""bXnaActionUsr.UserID""; 0; 0;" & _
                " 0; 1, ")
        Me.Spread2.TabIndex = 11
        '
        'BindingSource1
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(675, 494)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Update1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Action Maintenance Screen (XC.168.00)"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Spread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Update1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Spread2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SAFHelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents cUserID As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Spread2 As Microsoft.Dynamics.SL.Controls.DSLGrid
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Public WithEvents cStatus1 As Microsoft.Dynamics.SL.Controls.DSLCombo
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents cUserName As Microsoft.Dynamics.SL.Controls.DSLMaskedText
    Public WithEvents Label6 As System.Windows.Forms.Label
End Class
