' Stand-in for the host ERP's screen controls: plain Windows Forms controls that carry the
' binding strings of the designers (FieldName, Level, PV, Default, ...) and raise the host's
' events. The kernel (Bindings.vb) binds them to buffers and runs their checks.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Solomon.Kernel

Namespace Microsoft.Dynamics.SL.Controls

    Public Enum TextFieldClassConstants
        GroupBox = 3
    End Enum

    Public Delegate Sub ChkEventHandler(ByRef ChkStrg As String, ByRef RetVal As Short)
    Public Delegate Sub LineChkEventHandler(ByRef Action As Short, ByRef MaintFlg As Short, ByRef RetVal As Short)
    Public Delegate Sub LineGotFocusEventHandler(ByRef MaintFlg As Short, ByRef RetVal As Short)
    Public Delegate Sub UpdateEventHandler(ByVal Level As Short, ByVal InsertFlg As Short, ByVal LevelsDone As Short, ByVal LevelsLeft As Short, ByRef RetVal As Short)
    Public Delegate Sub NewLevelEventHandler(ByVal Level As Short, ByRef RetVal As Short)

    Public Class DSLMaskedText
        Inherits TextBox
        Implements IDSLField
        Public Event ChkEvent As ChkEventHandler
        Public Property FieldName As String = "" Implements IDSLField.FieldName
        Public Property Level As String = "" Implements IDSLField.Level
        Public Property PV As String = "" Implements IDSLField.PV
        Public Property [Default] As String = "" Implements IDSLField.Default
        Public Property Blankerr As Boolean Implements IDSLField.Blankerr
        Public Property Heading As String = ""
        Public Property DBNav As String = ""
        Public Property FieldClass As TextFieldClassConstants
        Public Property Mask As String
            Get
                Return MaskText
            End Get
            Set(value As String)
                MaskText = value
                If value IsNot Nothing AndAlso value.StartsWith("U") Then CharacterCasing = CharacterCasing.Upper
            End Set
        End Property
        Private MaskText As String = ""
        Public Shadows Property TextLength As Integer
            Get
                Return MaxLength
            End Get
            Set(value As Integer)
                MaxLength = value
            End Set
        End Property
        Public Property Value As String Implements IDSLField.Value
            Get
                Return Text
            End Get
            Set(v As String)
                Text = v
            End Set
        End Property
        Public Sub RaiseChk(ByRef chk As String, ByRef ret As Short) Implements IDSLField.RaiseChk
            RaiseEvent ChkEvent(chk, ret)
        End Sub
    End Class

    Public Class DSLCombo
        Inherits ComboBox
        Implements IDSLField
        Public Event ChkEvent As ChkEventHandler
        Public Property FieldName As String = "" Implements IDSLField.FieldName
        Public Property Level As String = "" Implements IDSLField.Level
        Public Property PV As String = "" Implements IDSLField.PV
        Public Property [Default] As String = "" Implements IDSLField.Default
        Public Property Blankerr As Boolean Implements IDSLField.Blankerr
        Public Property Heading As String = ""
        Private ReadOnly Codes As New List(Of String)

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        ''' <summary>"code;text,code;text": the list shows the texts, the field holds the codes.</summary>
        Public Property List As String
            Get
                Return String.Join(",", Codes.Select(Function(c, i) c & ";" & Items(i).ToString))
            End Get
            Set(value As String)
                Items.Clear()
                Codes.Clear()
                For Each entry As String In value.Split(","c)
                    Dim p As String() = entry.Split(";"c)
                    Codes.Add(p(0).Trim)
                    Items.Add(If(p.Length > 1, p(1).Trim, p(0).Trim))
                Next
            End Set
        End Property
        Public Property Value As String Implements IDSLField.Value
            Get
                Return If(SelectedIndex < 0, "", Codes(SelectedIndex))
            End Get
            Set(v As String)
                SelectedIndex = Codes.IndexOf(v.Trim)
            End Set
        End Property
        Public Sub RaiseChk(ByRef chk As String, ByRef ret As Short) Implements IDSLField.RaiseChk
            RaiseEvent ChkEvent(chk, ret)
        End Sub
    End Class

    Public Class DSLUpdate
        Inherits PictureBox
        Public Event UpdateEvent As UpdateEventHandler
        Public Event NewLevelEvent As NewLevelEventHandler
        Public Property Levels As String = ""
        Public Property Customizable As Boolean
        ''' <summary>The toolbar that the kernel puts on the form: New, Save, Delete, Cancel, First, Previous, Next, Last.</summary>
        Public Property Toolbar As ToolStrip

        Public Sub New()
            Bindings.Updates.Add(Me)
        End Sub
        Public Function RaiseUpdate(level As Short, insertFlg As Short, done As Short, left As Short) As Short
            Dim ret As Short = 0
            RaiseEvent UpdateEvent(level, insertFlg, done, left, ret)
            Return ret
        End Function
        Public Function RaiseNewLevel(level As Short) As Short
            Dim ret As Short = 0
            RaiseEvent NewLevelEvent(level, ret)
            Return ret
        End Function
    End Class

    ''' <summary>A text field that holds a number or a date; its value is the buffer's, as text.</summary>
    Public Class DSLNumber
        Inherits DSLMaskedText
        Public Property DecimalPlaces As Integer
        Public Property [Max] As Double
        Public Property [Min] As Double
        Public Property SpinIncrement As Short
    End Class

    Public Class DSLInteger
        Inherits DSLNumber
    End Class

    Public Class DSLFloat
        Inherits DSLNumber
    End Class

    Public Class DSLDate
        Inherits DSLNumber
    End Class

    ''' <summary>A check box; the field holds its TrueText or FalseText where it has them, else 1 or 0.</summary>
    Public Class DSLCheck
        Inherits CheckBox
        Implements IDSLField
        Public Event ChkEvent As ChkEventHandler
        Public Property FieldName As String = "" Implements IDSLField.FieldName
        Public Property Level As String = "" Implements IDSLField.Level
        Public Property PV As String = "" Implements IDSLField.PV
        Public Property [Default] As String = "" Implements IDSLField.Default
        Public Property Blankerr As Boolean Implements IDSLField.Blankerr
        Public Property Heading As String = ""
        Public Property TrueText As String = ""
        Public Property FalseText As String = ""
        Public Property Value As String Implements IDSLField.Value
            Get
                If TrueText <> "" Then Return If(Checked, TrueText, FalseText)
                Return If(Checked, "1", "0")
            End Get
            Set(v As String)
                Checked = If(TrueText <> "", Trim(v) = TrueText, Val(v) <> 0)
            End Set
        End Property
        Public Sub RaiseChk(ByRef chk As String, ByRef ret As Short) Implements IDSLField.RaiseChk
            RaiseEvent ChkEvent(chk, ret)
        End Sub
        ''' <summary>A click checks the new value at once; a refused one is put back.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Not Bindings.Changed(Me) Then Bindings.Show(Me)
        End Sub
    End Class

    ''' <summary>An option button; the one that carries the FieldName holds the TrueText of the checked button of its group.</summary>
    Public Class DSLOption
        Inherits RadioButton
        Implements IDSLField
        Public Event ChkEvent As ChkEventHandler
        Public Property FieldName As String = "" Implements IDSLField.FieldName
        Public Property Level As String = "" Implements IDSLField.Level
        Public Property PV As String = "" Implements IDSLField.PV
        Public Property [Default] As String = "" Implements IDSLField.Default
        Public Property Blankerr As Boolean Implements IDSLField.Blankerr
        Public Property TrueText As String = ""
        Private Function Group() As IEnumerable(Of DSLOption)
            Return If(Parent Is Nothing, {Me}, Parent.Controls.OfType(Of DSLOption)())
        End Function
        Public Property Value As String Implements IDSLField.Value
            Get
                Return If(Group().FirstOrDefault(Function(o) o.Checked)?.TrueText, "")
            End Get
            Set(v As String)
                For Each o As DSLOption In Group()
                    o.Checked = (o.TrueText = v.Trim)
                Next
            End Set
        End Property
        ''' <summary>The group's check raises the ChkEvent of the button chosen, or the group's own when that button has none.</summary>
        Public Sub RaiseChk(ByRef chk As String, ByRef ret As Short) Implements IDSLField.RaiseChk
            Dim code As String = chk.Trim
            Dim chosen As DSLOption = If(Group().FirstOrDefault(Function(o) o.TrueText = code AndAlso o.ChkEventEvent IsNot Nothing), Me)
            chosen.RaiseOwnChk(chk, ret)
        End Sub
        Private Sub RaiseOwnChk(ByRef chk As String, ByRef ret As Short)
            RaiseEvent ChkEvent(chk, ret)
        End Sub
        ''' <summary>A click on any button of the group checks the group's field at once; a refused choice is put back.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim field As DSLOption = Group().FirstOrDefault(Function(o) o.FieldName <> "")
            If field IsNot Nothing AndAlso Not Bindings.Changed(field) Then Bindings.Show(field)
        End Sub
    End Class

    ''' <summary>
    ''' A detail grid: one line per row of its memory array and a blank line at the end for a new
    ''' one; the fields of its level show and edit the current line.
    ''' </summary>
    Public Class DSLGrid
        Inherits DataGridView
        Public Event LineChkEvent As LineChkEventHandler
        Public Event LineGotFocusEvent As LineGotFocusEventHandler
        Public Property OcxState As AxHost.State
        Public Property DBNav As String = ""

        Public Sub New()
            AllowUserToAddRows = False
            Me.ReadOnly = True
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
        End Sub
        Public Sub SetSLDBNav(grid As DSLGrid, nav As String)
            grid.DBNav = nav
        End Sub
        Public Function RaiseLineChk(maintFlg As Short) As Short
            Dim ret As Short = 0
            RaiseEvent LineChkEvent(0, maintFlg, ret)
            Return ret
        End Function
        Public Function RaiseLineGotFocus(maintFlg As Short) As Short
            Dim ret As Short = 0
            RaiseEvent LineGotFocusEvent(maintFlg, ret)
            Return ret
        End Function
    End Class

End Namespace
