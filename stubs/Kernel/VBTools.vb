' Stand-in for the host ERP's kernel: the calls, globals and constants that the screens use.
' It does the host's work plainly: session from settings, data through PostgreSQL (Db.vb),
' screen binding and the toolbar (Bindings.vb), modal messages and the start of other screens.
Imports System.Windows.Forms
Imports Microsoft.Dynamics.SL.Controls

Namespace Solomon.Kernel

    ''' <summary>The signed-in session.</summary>
    Public Class PES
        Public UserId As String = If(Environment.GetEnvironmentVariable("SL_USER"), "SYSADMIN")
        Public CpnyID As String = If(Environment.GetEnvironmentVariable("SL_CPNYID"), "0010")
        ''' <summary>The host's own database name; it is not a setting.</summary>
        Public DBName As String = "COLLECTIONS"
        Public ScrnNbr As String = ""
        Public Today As Integer = CInt(Date.Today.ToString("yyyyMMdd"))
    End Class

    Public Module VBTools

        Public bpes As New PES
        Public serr1, serr2, serr3, serr6 As Short
        ' The predefined cursors; SqlCursorEx hands out positive numbers.
        Public c1 As Short = -1, c2 As Short = -2, c12 As Short = -3
        Public ReadOnly PNULL As Object = Nothing
        Public ReadOnly CNULL As Object = Nothing
        Public Const NULLDATE As Integer = 19000101
        Public ReadOnly PRMSEP As String = ChrW(9)
        Public Const NOTFOUND As Short = 9
        Public Const FETCH_EOF As Short = 9
        Public Const MB_OK As Integer = 0
        Public Const MB_ICONEXCLAMATION As Integer = 48

        Private LastResponse As Short
        Private ReadOnly Parms As New Queue(Of String)
        Private ReadOnly ParmValues As New List(Of String)

        '---- screen life cycle

        ''' <summary>
        ''' Starts a screen: clears the kernel's state, takes the screen number from the calling
        ''' screen's program and the parameters it was started with.
        ''' </summary>
        <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Public Sub ApplInit()
            bpes.ScrnNbr = Reflection.Assembly.GetCallingAssembly().GetName().Name
            Db.Reset()
            Bindings.Reset()
            Parms.Clear()
            Dim p As String = Environment.GetEnvironmentVariable("SL_PARMS")
            If p <> "" Then Array.ForEach(p.Split(PRMSEP(0)), AddressOf Parms.Enqueue)
            Environment.SetEnvironmentVariable("SL_PARMS", Nothing)
        End Sub

        Public Sub ScreenInit()
            Bindings.Init()
        End Sub

        Public Sub ScreenExit(a As String, b As String)
            Bindings.SubForms.ForEach(Sub(f) f.Dispose())
            Bindings.SubForms.Clear()
            Db.Reset()
        End Sub

        Public Function IS_AppServer() As Integer
            Return 0
        End Function

        Public Function SendMessage_to_SWim(hWnd As IntPtr, msg As Integer, wParam As Integer, lParam As Integer) As Integer
            Return 0
        End Function

        '---- buffers, cursors, SQL

        Public Sub SetAddr(level As Short, bufName As String, bBuf As SolomonDataObject, nBuf As SolomonDataObject)
            Bindings.Buffers(bufName) = New Bindings.Buffer With {.Level = level, .B = bBuf, .N = nBuf}
        End Sub

        Public Sub SqlCursorEx(ByRef cursor As Short, flags As Integer, cursorName As String, readTables As String, writeTables As String)
            cursor = Db.OpenCursor(flags, writeTables)
        End Sub

        Public Sub SqlCursor(ByRef cursor As Short, flags As Integer)
            cursor = Db.OpenCursor(flags, "")
        End Sub

        Public Sub SqlFree(cursor As Short)
            Db.Cursor(cursor).Rows.Clear()
        End Sub

        ''' <summary>Runs a statement on the cursor and keeps its rows; the first SFetch1 gives the first.</summary>
        Public Sub sql(ByRef cursor As Short, sqlText As String)
            Dim c As SqlCursorInfo = Db.Cursor(cursor)
            c.Rows = Db.Rows(sqlText)
            c.Pos = -1
        End Sub

        Public Function SqlFetch1(ByRef cursor As Short, sqlText As String, buf As SolomonDataObject) As Short
            sql(cursor, sqlText)
            Return SFetch1(cursor, buf)
        End Function

        Public Function SFetch1(ByRef cursor As Short, buf As SolomonDataObject) As Short
            Dim c As SqlCursorInfo = Db.Cursor(cursor)
            If c.Pos + 1 >= c.Rows.Count Then Return 9
            c.Pos += 1
            buf.FillFrom(c.Rows(c.Pos))
            Return 0
        End Function

        Public Function SGroupFetch1(ByRef cursor As Short, buf As SolomonDataObject) As Short
            Return SFetch1(cursor, buf)
        End Function

        Public Sub SInsert1(ByRef cursor As Short, table As String, buf As SolomonDataObject)
            Db.WriteRow(table, buf, "I")
        End Sub

        Public Sub SUpdate1(ByRef cursor As Short, table As String, buf As SolomonDataObject)
            Db.WriteRow(table, buf, "U")
        End Sub

        Public Sub TranBeg(abort As Boolean)
            Db.BeginTran()
        End Sub

        Public Sub TranEnd()
            Db.EndTran(True)
        End Sub

        ''' <summary>Fetches the record that the control's PV names, with chkStrg as its key.</summary>
        Public Function PVChkFetch1(ctrl As Control, ByRef cursor As Short, chkStrg As String, buf As SolomonDataObject) As Short
            Return Bindings.NavFetch(DirectCast(ctrl, IDSLField).PV, chkStrg, buf)
        End Function

        ''' <summary>Fetches the record that the control's DBNav names, with chkStrg as its key.</summary>
        Public Function DBNavFetch1(ctrl As Control, ByRef cursor As Short, chkStrg As String, buf As SolomonDataObject) As Short
            Return Bindings.NavFetch(CStr(CallByName(ctrl, "DBNav", CallType.Get)), chkStrg, buf)
        End Function

        ''' <summary>A quoted SQL literal, closed by a space so that several can follow a procedure name.</summary>
        Public Function SParm(value As String) As String
            Return "'" & RTrim(value).Replace("'", "''") & "' "
        End Function

        Public Function DParm(d As Integer) As String
            Return "'" & d & "' "
        End Function

        '---- grids and memory arrays

        Public Function DetailSetup(ByRef cursor As Short, grid As DSLGrid, p3 As Object, buf1 As SolomonDataObject, buf2 As SolomonDataObject, p6 As Object, p7 As Object) As Short
            Return Grids.Open(grid, cursor, buf1, buf2)
        End Function

        ''' <summary>Adds an unbound buffer to every row of the grid's memory array.</summary>
        Public Function DetailSetupExtend(grid As DSLGrid, extraBuf As SolomonDataObject) As Short
            Dim a As MemArray = Grids.OfGrid(grid)
            a.Bufs.Add(extraBuf)
            ' Its fields are columns of the grid's level.
            Bindings.Buffers.Values.Where(Function(b) b.B Is extraBuf).ToList().ForEach(Sub(b) b.Level = CShort(a.Level))
            For Each r As MemRow In a.Rows
                r.Values.Add(CType(Activator.CreateInstance(extraBuf.GetType), SolomonDataObject))
            Next
            Grids.MakeColumns(a)
            Grids.Display(a)
            Return 0
        End Function

        Public Sub DetailLoad(grid As DSLGrid)
            Grids.Load(grid)
        End Sub

        Public Function MOpen(flag As Short, buf1 As SolomonDataObject, p3 As Object, p4 As Object, p5 As Object) As Short
            Return Grids.Open(Nothing, 0, buf1)
        End Function

        Public Sub MClose(h As Short)
            Grids.Arrays.Remove(h)
        End Sub

        Private Function MoveTo(h As Short, row As Integer, ByRef maintFlg As Short) As Short
            Dim a As MemArray = Grids.Arrays(h)
            If row < 0 OrElse row >= a.Rows.Count Then Return 9
            a.Current = row
            Grids.ToBuffers(a)
            maintFlg = a.Rows(row).Status
            Return 0
        End Function

        Public Function MFirst(h As Short, ByRef maintFlg As Short) As Short
            Return MoveTo(h, 0, maintFlg)
        End Function

        Public Function MNext(h As Short, ByRef maintFlg As Short) As Short
            Return MoveTo(h, Grids.Arrays(h).Current + 1, maintFlg)
        End Function

        Public Function MLast(h As Short, ByRef maintFlg As Short) As Short
            Return MoveTo(h, Grids.Arrays(h).Rows.Count - 1, maintFlg)
        End Function

        Public Sub MSetRow(h As Short, row As Short)
            MoveTo(h, row - 1, 0)
        End Sub

        Public Function MGetRowNum(h As Short) As Short
            Return CShort(Grids.Arrays(h).Current + 1)
        End Function

        Public Function MArrayCnt(h As Short) As Integer
            Dim a As MemArray = Grids.Arrays(h)
            ' The new line that is being typed counts too.
            Return a.Rows.Count + If(a.Focused AndAlso a.Current >= a.Rows.Count, 1, 0)
        End Function

        ''' <summary>Writes the buffers back into the current row; a changed bound value marks the row changed.</summary>
        Public Sub MUpdate(h As Short)
            Dim a As MemArray = Grids.Arrays(h)
            Dim changed As Boolean = a.Current >= a.Rows.Count OrElse Not a.Rows(a.Current).Values(0).ColumnValues().SequenceEqual(a.Bufs(0).ColumnValues())
            Grids.FromBuffers(a, changed)
        End Sub

        Public Sub MInsert(h As Short)
            Dim a As MemArray = Grids.Arrays(h)
            a.Current = a.Rows.Count
            Grids.FromBuffers(a, True)
        End Sub

        Public Function MDelete(h As Short, ByRef maintFlg As Short) As Short
            Return Grids.Delete(Grids.Arrays(h))
        End Function

        Public Sub MDisplay(h As Short)
            Grids.Display(Grids.Arrays(h))
        End Sub

        ''' <summary>A column property of a field shown in a grid; "visible" shows or hides its column.</summary>
        Public Sub MSetProp(ctrl As Control, propName As String, value As Object)
            For Each a As MemArray In Grids.Arrays.Values.Where(Function(x) x.Grid IsNot Nothing AndAlso x.Grid.Columns.Contains(ctrl.Name))
                If propName.Equals("visible", StringComparison.OrdinalIgnoreCase) Then a.Grid.Columns(ctrl.Name).Visible = CBool(value)
            Next
        End Sub

        Public Sub MSetLineStatus(h As Short, status As Short)
            Dim a As MemArray = Grids.Arrays(h)
            If a.Current < a.Rows.Count Then a.Rows(a.Current).Status = status
        End Sub

        '---- dates: an Integer date is yyyymmdd

        Public Sub GetSysDate(ByRef d As Integer)
            d = CInt(Date.Today.ToString("yyyyMMdd"))
        End Sub

        Public Function DateToStr(d As Integer) As String
            If d <= NULLDATE Then Return ""
            Return (d \ 100 Mod 100).ToString("00") & (d Mod 100).ToString("00") & (d \ 10000).ToString("0000")
        End Function

        Public Sub DatePlusDays(d As Integer, days As Integer, ByRef result As Integer)
            result = CInt(Date.ParseExact(d.ToString, "yyyyMMdd", Nothing).AddDays(days).ToString("yyyyMMdd"))
        End Sub

        '---- fields and levels

        Public Sub DispField(ctrl As Control)
            Bindings.Show(DirectCast(ctrl, IDSLField))
        End Sub

        Public Sub DispFields(form As Form, firstCtrl As Control, lastCtrl As Control)
            For Each f As IDSLField In Bindings.Range(form, firstCtrl, lastCtrl)
                Bindings.Show(f)
            Next
        End Sub

        ''' <summary>Runs the checks of a range of fields with their buffer values, as if typed.</summary>
        Public Function CallChks(form As Form, firstCtrl As Control, lastCtrl As Control, a As Short, b As Short) As Short
            For Each f As IDSLField In Bindings.Range(form, firstCtrl, lastCtrl)
                If Not Bindings.Check(f, Bindings.Text(f)) Then Return 1
            Next
            Return 0
        End Function

        Public Sub SetDefaults(form As Form, firstCtrl As Control, lastCtrl As Control)
            For Each f As IDSLField In Bindings.Range(form, firstCtrl, lastCtrl)
                Bindings.ApplyDefault(f)
                Bindings.Show(f)
            Next
        End Sub

        Public Function TestLevelChg(level As Short) As Short
            Return Bindings.Status(level)
        End Function

        Public Sub SetLevelChg(level As Short, status As Short)
            Bindings.Status(level) = status
        End Sub

        Public Sub SetButton(mask As Short, level As Short, onOff As Short)
            Bindings.SetButton(mask, level, onOff <> 0)
        End Sub

        Public Sub ApplSetFocus(ctrl As Control)
            ctrl.Focus()
        End Sub

        ''' <summary>Sets a property of a control (first and last are the same control at every call).</summary>
        Public Sub SetProps(form As Form, firstCtrl As Control, lastCtrl As Control, propName As String, value As Object)
            CallByName(firstCtrl, propName, CallType.Let, value)
        End Sub

        ''' <summary>Sets a bound field's value as if it were typed; 0 when its check takes it.</summary>
        Public Function SetObjectValue(ctrl As Control, value As String) As Short
            Return If(Bindings.Check(DirectCast(ctrl, IDSLField), value), 0S, 1S)
        End Function

        '---- sub-forms

        ''' <summary>Loads a sub-form of the screen: ScreenInit binds its fields too, ScreenExit unloads it.</summary>
        Public Sub LoadForm(frm As Form)
            Bindings.SubForms.Add(frm)
        End Sub

        Public Sub DispForm(frm As Form, modal As Boolean)
            If modal Then frm.ShowDialog() Else frm.Show()
        End Sub

        ''' <summary>Hides a sub-form; one shown modal ends its dialog, which gives the screen back.</summary>
        Public Sub HideForm(frm As Form)
            If frm.Modal Then frm.DialogResult = DialogResult.Cancel Else frm.Hide()
        End Sub

        '---- messages

        ''' <summary>A modal message box with MsgBox-style flags; MessResponse gives the button pressed.</summary>
        Public Function MessBox(text As String, flags As Integer, title As String) As Short
            LastResponse = CShort(MsgBox(text, CType(flags, MsgBoxStyle), title))
            Return LastResponse
        End Function

        Public Function MessResponse() As Short
            Return LastResponse
        End Function

        ''' <summary>The host's process status window: the stand-in shows a message's text in the status bar.</summary>
        Public Sub Status(op As Short, n As Integer, msg As String, mode As Short)
            If msg <> "" Then Bindings.StatusText(msg)
        End Sub

        Public Sub SetStatusBarText(text As String, s2 As String)
            Bindings.StatusText(text)
        End Sub

        '---- other screens

        ''' <summary>The parameters this screen was started with, one per call, in order; "" when none is left.</summary>
        Public Function ApplGetParms() As String
            Return If(Parms.Count > 0, Parms.Dequeue(), "")
        End Function

        Public Sub ApplSetParmValue(section As String, key As String, value As String)
            ParmValues.Add(section & " " & key & "=" & value)
        End Sub

        Public Sub CallApplic(program As String, parms As String)
            Bindings.StartScreen(program, parms, ParmValues, False)
            ParmValues.Clear()
        End Sub

        Public Sub CallApplicWait(program As String, parms As String)
            Bindings.StartScreen(program, parms, ParmValues, True)
            ParmValues.Clear()
        End Sub

    End Module

    Public Class Configuration
        Public Shared Sub ApplicationStart()
        End Sub
    End Class

    Public Class UnhandledExceptionHandler
        Public Shared Sub OnUnhandledException(sender As Object, ex As Exception)
            MessBox(ex.ToString, 16, "Error")
        End Sub
    End Class

End Namespace
