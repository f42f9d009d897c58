' Stand-in for the host ERP's kernel: binds the screen's controls to the registered buffers,
' runs the field checks, keeps the level status and drives the toolbar (Save, New, Delete,
' Cancel, First, Previous, Next, Last).
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Microsoft.Dynamics.SL.Controls

Namespace Solomon.Kernel

    ''' <summary>What the kernel needs of a bound control.</summary>
    Public Interface IDSLField
        Property FieldName As String
        Property Level As String
        Property PV As String
        Property [Default] As String
        Property Blankerr As Boolean
        ''' <summary>The value as the field holds it (a combo's code, a check's 1 or 0).</summary>
        Property Value As String
        Sub RaiseChk(ByRef chk As String, ByRef ret As Short)
    End Interface

    Friend Module Bindings

        Friend Class Buffer
            Public Level As Short
            Public B, N As SolomonDataObject
        End Class

        Public ReadOnly Buffers As New Dictionary(Of String, Buffer)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly Updates As New List(Of DSLUpdate)
        Public Fields As New List(Of IDSLField)
        Public Form As Form
        Public ReadOnly SubForms As New List(Of Form)
        Public Update As DSLUpdate
        Private ReadOnly Shown As New Dictionary(Of IDSLField, String)
        Private ReadOnly LevelStatus As New Dictionary(Of Integer, Short)
        ''' <summary>Each header level's record as it was read or last saved: Save writes it by this key.</summary>
        Private ReadOnly Fetched As New Dictionary(Of Integer, SolomonDataObject)
        Private ReadOnly Disabled As New Dictionary(Of Integer, Integer)
        Private StatusLabel As ToolStripStatusLabel
        Private Showing As Boolean
        Private ReadOnly Quoted As New Regex("""([^""]*)""((?:\s*;\s*-?\d+)*)")
        Private ReadOnly Buttons As String() = {"New", "Delete", "Cancel", "Save", "First", "Previous", "Next", "Last"}

        Public Sub Reset()
            Buffers.Clear()
            Grids.Arrays.Clear()
            Fields.Clear()
            Shown.Clear()
            LevelStatus.Clear()
            Fetched.Clear()
            Disabled.Clear()
        End Sub

        Public Property Status(level As Integer) As Short
            Get
                Dim s As Short
                Return If(LevelStatus.TryGetValue(level, s), s, 4S)
            End Get
            Set(value As Short)
                LevelStatus(level) = value
            End Set
        End Property

        '---- binding

        Public Sub Init()
            Update = Updates.LastOrDefault(Function(u) Not u.IsDisposed)
            Form = Update.FindForm()
            Fields = (From c In SubForms.Prepend(Form).SelectMany(AddressOf AllControls) Where TypeOf c Is IDSLField AndAlso Bound(DirectCast(c, IDSLField))
                      Order By TabPath(c) Select DirectCast(c, IDSLField)).ToList()
            For Each f As IDSLField In Fields
                AddHandler DirectCast(f, Control).Validating, AddressOf OnValidating
                ApplyDefault(f)
                Show(f)
            Next
            AddToolbar()
        End Sub

        Private Function AllControls(parent As Control) As IEnumerable(Of Control)
            Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
        End Function

        Private Function TabPath(c As Control) As String
            Dim path As String = ""
            While c IsNot Nothing AndAlso Not TypeOf c Is Form
                path = c.TabIndex.ToString("00000") & "." & path
                c = c.Parent
            End While
            Return path
        End Function

        Public Function Parse(fieldName As String) As String()
            Dim m As Match = Quoted.Match(If(fieldName, ""))
            If Not m.Success OrElse Not m.Groups(1).Value.Contains(".") Then Return Nothing
            Return m.Groups(1).Value.Split("."c)
        End Function

        Private Function Bound(f As IDSLField) As Boolean
            Dim p As String() = Parse(f.FieldName)
            Return p IsNot Nothing AndAlso Buffers.ContainsKey(p(0))
        End Function

        Public Function BufferOf(f As IDSLField) As Buffer
            Return Buffers(Parse(f.FieldName)(0))
        End Function

        Public Function PropertyOf(buf As SolomonDataObject, name As String) As Reflection.PropertyInfo
            Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase
            Return If(buf.GetType.GetProperty(name, flags), buf.GetType.GetProperty(name & "_Renamed", flags))
        End Function

        ''' <summary>The value of a "buffer.field" reference, as text.</summary>
        Public Function FieldText(reference As String) As String
            Dim p As String() = reference.Split("."c)
            If p(0).Equals("bpes", StringComparison.OrdinalIgnoreCase) Then Return CStr(GetType(PES).GetField(p(1), Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase).GetValue(bpes))
            Dim b As SolomonDataObject = Buffers(p(0)).B
            Return CStr(PropertyOf(b, p(1)).GetValue(b)).TrimEnd()
        End Function

        Public Function Text(f As IDSLField) As String
            Return FieldText(String.Join(".", Parse(f.FieldName)))
        End Function

        Public Sub Store(f As IDSLField, value As String)
            Dim b As SolomonDataObject = BufferOf(f).B
            Dim p As Reflection.PropertyInfo = PropertyOf(b, Parse(f.FieldName)(1))
            p.SetValue(b, If(p.PropertyType Is GetType(String), value, Convert.ChangeType(Val(value), p.PropertyType)))
        End Sub

        Public Function LevelOf(f As IDSLField) As Integer
            Return If(f.Level <> "", CInt(Val(f.Level)), BufferOf(f).Level)
        End Function

        Private Function IsKey(f As IDSLField) As Boolean
            Return f.Level.ToLower.EndsWith(",k")
        End Function

        Private Function LastKey(level As Integer) As IDSLField
            Return Fields.LastOrDefault(Function(k) IsKey(k) AndAlso LevelOf(k) = level)
        End Function

        Public Sub Show(f As IDSLField)
            Showing = True
            f.Value = Text(f)
            Shown(f) = f.Value
            Showing = False
        End Sub

        Public Sub ApplyDefault(f As IDSLField)
            Dim m As MatchCollection = Quoted.Matches(If(f.Default, ""))
            If m.Count = 0 Then Return
            Dim v As String = m(0).Groups(1).Value
            Store(f, If(m(0).Groups(2).Value.Contains("127"), v, FieldText(v)))
        End Sub

        Public Function Range(frm As Form, first As Control, last As Control) As IEnumerable(Of IDSLField)
            Dim list As List(Of IDSLField) = Fields.Where(Function(f) DirectCast(f, Control).FindForm() Is frm).ToList()
            Dim a As Integer = If(first Is Nothing, 0, list.IndexOf(DirectCast(first, IDSLField)))
            Dim z As Integer = If(last Is Nothing, list.Count - 1, list.IndexOf(DirectCast(last, IDSLField)))
            Return list.Skip(a).Take(z - a + 1)
        End Function

        '---- checks

        Private Sub OnValidating(sender As Object, e As System.ComponentModel.CancelEventArgs)
            e.Cancel = Not Changed(DirectCast(sender, IDSLField))
        End Sub

        ''' <summary>A field left, or a check box or option button clicked: its check when the value changed; False when refused.</summary>
        Public Function Changed(f As IDSLField) As Boolean
            If Showing OrElse Not Shown.ContainsKey(f) OrElse f.Value = Shown(f) Then Return True
            If Check(f, f.Value) Then Return True
            ' A refused value is checked again when the field is left, whatever it then holds.
            Shown(f) = vbNullChar
            Return False
        End Function

        ''' <summary>
        ''' The check of a field left with a new value: Blankerr, the PV, the field's ChkEvent, then
        ''' the value goes into the buffer; the level's last key field then fetches its record (a key
        ''' of a lookup buffer, level 15, is checked by its PV like any field).
        ''' </summary>
        Public Function Check(f As IDSLField, value As String) As Boolean
            Dim title As String = If(Form Is Nothing, "", Form.Text)
            If f.Blankerr AndAlso value.Trim = "" Then
                MessBox(Required, 48, title)
                Return False
            End If
            Dim level As Integer = LevelOf(f)
            Dim grid As MemArray = Grids.OfLevel(level)
            ' A line typed into is entered first, so a new one gets its LineGotFocusEvent.
            If grid IsNot Nothing AndAlso Not grid.Focused Then
                Grids.Entered(grid, grid.Current)
                f.Value = value
            End If
            Dim fetchesRecord As Boolean = IsKey(f) AndAlso LastKey(level) Is f AndAlso grid Is Nothing AndAlso BufferOf(f).Level < 15
            Dim ret As Short = 0
            ' A key whose level has New turned off must name a record that is there.
            If (Not fetchesRecord OrElse IsOff(level, "New")) AndAlso value.Trim <> "" AndAlso Nav(f.PV) IsNot Nothing Then ret = NavFetch(f.PV, value, Nothing)
            Dim chk As String = value
            f.RaiseChk(chk, ret)
            ' The field's check may have added the record that its PV did not find.
            If ret = 9 AndAlso Not fetchesRecord AndAlso Nav(f.PV) IsNot Nothing AndAlso NavFetch(f.PV, chk, Nothing) = 0 Then ret = 0
            If ret <> 0 Then
                If ret <> 32000 Then MessBox("The value '" & chk.Trim & "' is not valid for this field.", 48, title)
                Return False
            End If
            Store(f, chk)
            If fetchesRecord Then
                FetchRecord(f, level)
            ElseIf grid IsNot Nothing Then
                Grids.Edited(grid)
            ElseIf level < 15 AndAlso Status(level) = 4 Then
                Status(level) = 2
            End If
            Show(f)
            Return True
        End Function

        Private Sub FetchRecord(key As IDSLField, level As Integer)
            Dim buf As Buffer = BufferOf(key)
            If NavFetch(key.PV, Text(key), buf.B) = 0 Then
                Status(level) = 4
                Fetched(level) = Grids.Copy(buf.B)
            Else
                Dim keys As List(Of IDSLField) = Fields.Where(Function(k) IsKey(k) AndAlso LevelOf(k) = level).ToList()
                Dim values As List(Of String) = keys.Select(Function(k) Text(k)).ToList()
                ResetLevel(level)
                For i As Integer = 0 To keys.Count - 1
                    Store(keys(i), values(i))
                Next
                Status(level) = 1
            End If
            ShowAll()
            LoadDetails(level)
        End Sub

        ''' <summary>The grids of the level below a header that was just loaded.</summary>
        Private Sub LoadDetails(level As Integer)
            For Each a As MemArray In Grids.Arrays.Values.Where(Function(x) x.Grid IsNot Nothing AndAlso x.Level = level + 1).ToList()
                Grids.Load(a.Grid)
            Next
        End Sub

        '---- PV and DBNav strings: "proc or SQL", "buf.field"; offset; type; length; flag, ...

        Private Function Nav(navText As String) As List(Of Match)
            Dim list As List(Of Match) = Quoted.Matches(If(navText, "")).Cast(Of Match).ToList()
            If list.Count = 0 OrElse list(0).Groups(1).Value = "" Then Return Nothing
            Return list
        End Function

        ''' <summary>The parameter values of a PV or DBNav: literals as written, fields from their buffers.</summary>
        Private Function NavArgs(parts As List(Of Match)) As List(Of String)
            Return parts.Skip(1).Select(Function(p)
                                            Dim nums As String() = p.Groups(2).Value.Split(";"c)
                                            If nums.Length > 4 AndAlso Val(nums(4)) = 1 Then Return "%"
                                            Return If(p.Groups(2).Value.Contains("127") OrElse Not p.Groups(1).Value.Contains("."), p.Groups(1).Value, FieldText(p.Groups(1).Value))
                                        End Function).ToList()
        End Function

        ''' <summary>All rows of a PV or DBNav, with value (unless Nothing) as its last parameter.</summary>
        Public Function NavRows(navText As String, value As String) As List(Of Object())
            Dim parts As List(Of Match) = Nav(navText)
            If parts Is Nothing Then Return New List(Of Object())
            Dim args As List(Of String) = NavArgs(parts)
            If value IsNot Nothing Then args.Add(RTrim(value))
            Return Db.Rows(parts(0).Groups(1).Value, args)
        End Function

        Public Function NavFetch(navText As String, value As String, buf As SolomonDataObject) As Short
            Dim rows As List(Of Object()) = NavRows(navText, value)
            If rows.Count = 0 Then Return 9
            If buf IsNot Nothing Then buf.FillFrom(rows(0))
            Return 0
        End Function

        '---- levels and the toolbar

        ''' <summary>Blank buffers and defaults from the level down; the grids below it are emptied.</summary>
        Private Sub ResetLevel(level As Integer)
            For Each b As Buffer In Buffers.Values.Where(Function(x) x.Level >= level AndAlso x.Level < 15)
                b.B.CopyClass(b.N)
                Fetched.Remove(b.Level)
            Next
            For Each f As IDSLField In Fields.Where(Function(x) LevelOf(x) >= level AndAlso LevelOf(x) < 15)
                ApplyDefault(f)
            Next
            For Each a As MemArray In Grids.Arrays.Values.Where(Function(x) x.Grid IsNot Nothing AndAlso x.Level > level).ToList()
                Grids.Load(a.Grid, True)
            Next
        End Sub

        Private Function LevelCount() As Integer
            Return If(Update.Levels = "", 1, Update.Levels.Split(","c).Length)
        End Function

        Private Function WriteTable(level As Integer) As String
            Return Db.AllCursors().Where(Function(c) c.Level = level AndAlso c.WriteTables <> "" AndAlso (c.Flags And &H100) = 0).Select(Function(c) c.WriteTables.Split(","c)(0).Trim).FirstOrDefault()
        End Function

        Private Function HeaderBuffer(level As Integer) As Buffer
            Return Buffers.Values.FirstOrDefault(Function(b) b.Level = level)
        End Function

        Private Function ActiveLevel() As Integer
            If TypeOf Form.ActiveControl Is DSLGrid Then Return Grids.OfGrid(DirectCast(Form.ActiveControl, DSLGrid)).Level
            Dim f As IDSLField = TryCast(Form.ActiveControl, IDSLField)
            Return If(f IsNot Nothing AndAlso Fields.Contains(f), LevelOf(f), 0)
        End Function

        Private Function IsOff(level As Integer, button As String) As Boolean
            Dim m As Integer = 0
            Disabled.TryGetValue(level, m)
            Return (m And (1 << Array.IndexOf(Buttons, button))) <> 0
        End Function

        Public Sub SetButton(mask As Short, level As Short, onOff As Boolean)
            Dim m As Integer = 0
            Disabled.TryGetValue(level, m)
            Disabled(level) = If(onOff, m And Not mask, m Or mask)
        End Sub

        Private Sub AddToolbar()
            Dim bar As New ToolStrip With {.Name = "Toolbar", .GripStyle = ToolStripGripStyle.Hidden}
            For Each b As String In Buttons
                Dim name As String = b
                Dim item As New ToolStripButton(b) With {.Name = b}
                AddHandler item.Click, Sub() Press(name)
                bar.Items.Add(item)
            Next
            Dim strip As New StatusStrip
            StatusLabel = New ToolStripStatusLabel
            strip.Items.Add(StatusLabel)
            Form.SuspendLayout()
            For Each c As Control In Form.Controls
                c.Top += 25
            Next
            Form.ClientSize = New Drawing.Size(Form.ClientSize.Width, Form.ClientSize.Height + 25 + 22)
            Form.Controls.Add(bar)
            Form.Controls.Add(strip)
            Form.ResumeLayout()
            Update.Toolbar = bar
        End Sub

        Public Sub StatusText(text As String)
            If StatusLabel IsNot Nothing Then StatusLabel.Text = text
        End Sub

        ''' <summary>Runs a toolbar button, unless SetButton turned it off for the active level.</summary>
        Public Sub Press(button As String)
            Dim level As Integer = ActiveLevel()
            If IsOff(level, button) Then Return
            Select Case button
                Case "Save" : Save()
                Case "New" : NewRecord(level)
                Case "Delete" : DeleteRecord(level)
                Case "Cancel" : CancelRecord(level)
                Case Else : Move(level, button)
            End Select
        End Sub

        ''' <summary>
        ''' The required fields of each changed level and line checked, UpdateEvent for each changed
        ''' level in order, then every change written in one transaction and shown as saved.
        ''' </summary>
        Private Sub Save()
            Dim active As IDSLField = TryCast(Form.ActiveControl, IDSLField)
            If active IsNot Nothing AndAlso Not Bindings.Changed(active) Then Return
            For Each a As MemArray In Grids.Arrays.Values
                If a.Grid IsNot Nothing AndAlso Not Grids.LeaveLine(a) Then Return
            Next
            Dim levels As Integer = LevelCount()
            Dim changed As List(Of Integer) = Enumerable.Range(0, levels).Where(Function(l) Status(l) <> 4).ToList()
            If Not changed.All(AddressOf Complete) Then Return
            For i As Integer = 0 To changed.Count - 1
                If Update.RaiseUpdate(CShort(changed(i)), CShort(If(Status(changed(i)) = 1, -1, 0)), CShort(i), CShort(changed.Count - i - 1)) <> 0 Then Return
                Dim grid As MemArray = Grids.OfLevel(changed(i))
                If grid IsNot Nothing AndAlso grid.Current < grid.Rows.Count Then Grids.FromBuffers(grid, False)
            Next
            Try
                Db.BeginTran()
                For Each l As Integer In changed
                    If Grids.OfLevel(l) IsNot Nothing Then
                        Grids.Write(Grids.OfLevel(l))
                    ElseIf WriteTable(l) IsNot Nothing Then
                        Db.WriteRow(WriteTable(l), HeaderBuffer(l).B, "U", If(Fetched.ContainsKey(l), Fetched(l), Nothing))
                    End If
                Next
                Db.EndTran(True)
            Catch ex As Exception
                Db.EndTran(False)
                MessBox(ex.Message, 16, Form.Text)
                Return
            End Try
            For Each l As Integer In changed
                Status(l) = 4
                If Grids.OfLevel(l) Is Nothing Then
                    If HeaderBuffer(l) IsNot Nothing Then Fetched(l) = Grids.Copy(HeaderBuffer(l).B)
                Else
                    Grids.Saved(Grids.OfLevel(l))
                    Grids.Display(Grids.OfLevel(l))
                End If
            Next
            ShowAll()
            StatusText("Saved")
        End Sub

        Private Const Required As String = "A value is required in this field."

        ''' <summary>
        ''' The required (Blankerr) fields of a changed level, or of each new or changed line of its
        ''' grid: one left blank is refused as leaving it is, on its line.
        ''' </summary>
        Private Function Complete(level As Integer) As Boolean
            Dim grid As MemArray = Grids.OfLevel(level)
            For Each f As IDSLField In Fields.Where(Function(x) x.Blankerr AndAlso LevelOf(x) = level)
                Dim line As Integer = If(grid Is Nothing, If(Text(f).Trim = "", 0, -1), grid.Rows.FindIndex(Function(r) r.Status <> 4 AndAlso CStr(Grids.CellText(grid, r, f)).Trim = ""))
                If line < 0 Then Continue For
                If grid IsNot Nothing Then Grids.Entered(grid, line)
                DirectCast(f, Control).Focus()
                MessBox(Required, 48, Form.Text)
                Return False
            Next
            Return True
        End Function

        Public Sub ShowAll()
            For Each f As IDSLField In Fields
                Show(f)
            Next
        End Sub

        Private Sub NewRecord(level As Integer)
            Dim grid As MemArray = Grids.OfLevel(level)
            If grid IsNot Nothing Then
                Grids.Entered(grid, grid.Rows.Count)
                Return
            End If
            If Update.RaiseNewLevel(CShort(level)) <> 0 Then Return
            ResetLevel(level)
            For l As Integer = level To LevelCount() - 1
                Status(l) = 4
            Next
            ShowAll()
            Dim first As IDSLField = Fields.FirstOrDefault(Function(f) LevelOf(f) = level)
            If first IsNot Nothing Then DirectCast(first, Control).Focus()
        End Sub

        Private Sub DeleteRecord(level As Integer)
            Dim grid As MemArray = Grids.OfLevel(level)
            If grid IsNot Nothing Then
                Grids.Delete(grid)
                Grids.Display(grid)
                Return
            End If
            If MessBox("Delete the current record?", 4 + 32 + 256, Form.Text) <> 6 Then Return
            For Each a As MemArray In Grids.Arrays.Values.Where(Function(x) x.Grid IsNot Nothing AndAlso x.Level > level)
                a.Rows.ForEach(Sub(r) Db.WriteRow(a.Table, r.Values(0), "D"))
            Next
            Db.WriteRow(WriteTable(level), HeaderBuffer(level).B, "D")
            ResetLevel(level)
            Status(level) = 4
            ShowAll()
        End Sub

        ''' <summary>Drops the unsaved changes and lines of the level and those below it: what is saved shows again.</summary>
        Private Sub CancelRecord(level As Integer)
            Dim grid As MemArray = Grids.OfLevel(level)
            Dim key As IDSLField = LastKey(level)
            For l As Integer = level To LevelCount() - 1
                Status(l) = 4
            Next
            If grid IsNot Nothing Then
                Grids.Load(grid.Grid)
                LoadDetails(level)
            ElseIf key IsNot Nothing AndAlso Text(key) <> "" Then
                FetchRecord(key, level)
            Else
                ResetLevel(level)
                ShowAll()
            End If
        End Sub

        ''' <summary>First, Previous, Next, Last: through a grid's lines, or the rows that a header level's last key field lists.</summary>
        Private Sub Move(level As Integer, button As String)
            Dim grid As MemArray = Grids.OfLevel(level)
            If grid IsNot Nothing Then
                Dim last As Integer = Math.Max(grid.Rows.Count - 1, 0)
                Grids.Entered(grid, If(button = "First", 0, If(button = "Last", last, If(button = "Next", Math.Min(grid.Current + 1, last), Math.Max(grid.Current - 1, 0)))))
                Return
            End If
            Dim key As IDSLField = LastKey(level)
            If key Is Nothing Then Return
            Dim buf As Buffer = BufferOf(key)
            Dim rows As List(Of Object()) = NavRows(key.PV, "%")
            If rows.Count = 0 Then Return
            Dim probe As SolomonDataObject = CType(Activator.CreateInstance(buf.B.GetType), SolomonDataObject)
            Dim current As String = Text(key)
            Dim keyName As String = Parse(key.FieldName)(1)
            Dim at As Integer = rows.FindIndex(Function(r)
                                                   probe.FillFrom(r)
                                                   Return CStr(PropertyOf(probe, keyName).GetValue(probe)).TrimEnd() = current
                                               End Function)
            Dim target As Integer
            Select Case button
                Case "First" : target = 0
                Case "Last" : target = rows.Count - 1
                Case "Next" : target = If(at < 0, 0, Math.Min(at + 1, rows.Count - 1))
                Case Else : target = If(at < 0, 0, Math.Max(at - 1, 0))
            End Select
            buf.B.FillFrom(rows(target))
            Fetched(level) = Grids.Copy(buf.B)
            Status(level) = 4
            ShowAll()
            LoadDetails(level)
        End Sub

        '---- other screens

        ''' <summary>The host's install folder, from its registry value.</summary>
        Public Function HostFolder() As String
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\DynamicsSL")
            Dim dir As String = If(key Is Nothing, AppDomain.CurrentDomain.BaseDirectory, CStr(key.GetValue("ParentDirectory")))
            Return dir.TrimEnd("\"c, "/"c) & "/"
        End Function

        ''' <summary>The first free name-N.txt in a folder of the host's, which is made when missing.</summary>
        Public Function NewHostFile(folder As String, name As String) As String
            Dim dir As String = HostFolder() & folder & "/"
            IO.Directory.CreateDirectory(dir)
            Dim n As Integer = 1
            While IO.File.Exists(dir & name & "-" & n & ".txt")
                n += 1
            End While
            Return dir & name & "-" & n & ".txt"
        End Function

        ''' <summary>
        ''' The report runner: its parameters are values each followed by a switch (/RUN, /FORMAT,
        ''' /WHERE, /EXPFILENAME, /EXPFORMAT, /PSCRN). It writes a plain file naming the report,
        ''' format, selection and output (the screen, the printer or the export file): the export
        ''' file when one is named, else a new numbered one in the print folder for each run.
        ''' </summary>
        Private Sub RunReport(parms As String)
            Dim parts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each p As String In parms.Split(PRMSEP(0))
                Dim i As Integer = p.LastIndexOf("/"c)
                If i >= 0 Then parts(p.Substring(i + 1).Trim) = p.Substring(0, i).Trim
            Next
            Dim value As Func(Of String, String) = Function(k) If(parts.ContainsKey(k), parts(k), "")
            Dim file As String = value("EXPFILENAME").Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim output As String = If(file <> "", file, If(parts.ContainsKey("PSCRN"), "screen", "printer"))
            If file = "" Then file = NewHostFile("print", value("RUN"))
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            ' Unlike the host's report runner, which produces the report itself, this stub only
            ' writes five lines describing the request: report, format, selection, export format
            ' and output.
            IO.File.WriteAllText(file, "Report: " & value("RUN") & vbLf & "Format: " & value("FORMAT") & vbLf & "Selection: " & value("WHERE") & vbLf & "Export format: " & value("EXPFORMAT") & vbLf & "Output: " & output & vbLf)
        End Sub

        ''' <summary>
        ''' Starts a screen of this program by its number, handing it the parameters; a host screen
        ''' that is not here is recorded in the host folder's calls.log.
        ''' </summary>
        Public Sub StartScreen(program As String, parms As String, values As List(Of String), wait As Boolean)
            If program = "ROI" Then
                RunReport(parms)
                Return
            End If
            Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program & ".exe")
            If IO.File.Exists(exe) Then
                Dim psi As New ProcessStartInfo(Process.GetCurrentProcess().MainModule.FileName, """" & exe & """") With {.UseShellExecute = False}
                psi.EnvironmentVariables("SL_PARMS") = parms
                Dim p As Process = Process.Start(psi)
                If wait Then p.WaitForExit()
            Else
                ' A screen with no matching exe beside this program is not started in this stub
                ' but only appended to calls.log with its parameters, whereas the host starts its
                ' own screens.
                IO.File.AppendAllText(HostFolder() & "calls.log", program & " " & parms.Replace(PRMSEP, " ") & " [" & String.Join("; ", values) & "]" & vbLf)
            End If
        End Sub

    End Module

End Namespace
