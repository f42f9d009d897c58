' Stand-in for the host ERP's kernel: memory arrays and the detail grids that show them. A row
' holds a copy of each of its buffers and a status: 0 new, 2 changed, 4 unchanged.
Imports Microsoft.Dynamics.SL.Controls

Namespace Solomon.Kernel

    Friend Class MemRow
        Public Values As New List(Of SolomonDataObject)
        Public Status As Short
        ''' <summary>The first buffer as it was read or last saved; Nothing for a new row.</summary>
        Public Loaded As SolomonDataObject
    End Class

    Friend Class MemArray
        Public Grid As DSLGrid
        Public Bufs As New List(Of SolomonDataObject)
        Public Level As Integer = 15
        Public Table As String = ""
        Public Rows As New List(Of MemRow)
        Public Deleted As New List(Of MemRow)
        ''' <summary>The current row; Rows.Count is the blank line for a new row.</summary>
        Public Current As Integer
        ''' <summary>The current line was edited since it was entered.</summary>
        Public Dirty As Boolean
        ''' <summary>The current line's LineGotFocusEvent was raised.</summary>
        Public Focused As Boolean
    End Class

    Friend Module Grids

        Public ReadOnly Arrays As New Dictionary(Of Short, MemArray)
        Private Moving As Boolean

        Public Function Open(grid As DSLGrid, cursor As Short, ParamArray bufs As SolomonDataObject()) As Short
            Dim c As SqlCursorInfo = Db.Cursor(cursor)
            Dim a As New MemArray With {.Grid = grid, .Level = If(grid Is Nothing, 15, c.Level), .Table = c.WriteTables.Split(","c)(0).Trim}
            a.Bufs.AddRange(bufs.Where(Function(b) b IsNot Nothing))
            Dim h As Short = CShort(Arrays.Keys.DefaultIfEmpty(0).Max() + 1)
            Arrays(h) = a
            If grid IsNot Nothing Then
                Place(grid)
                MakeColumns(a)
                ' A line is entered once the grid has finished moving its current cell.
                AddHandler grid.CurrentCellChanged, Sub()
                                                        If Moving OrElse grid.CurrentCell Is Nothing Then Return
                                                        Dim index As Integer = grid.CurrentCell.RowIndex
                                                        grid.BeginInvoke(New Action(Sub() Entered(a, index)))
                                                    End Sub
                ' Going into the grid or a field of its level enters its current line.
                AddHandler grid.Enter, Sub() Entered(a, a.Current)
                For Each f As IDSLField In LevelFields(a)
                    AddHandler DirectCast(f, Control).Enter, Sub() Entered(a, a.Current)
                Next
                ' A grid of the first level has no header above it: it lists its rows at once.
                If a.Level = 0 Then Load(grid) Else Display(a)
            End If
            Return h
        End Function

        ''' <summary>
        ''' A grid's real size is kept in its OcxState, which is not here: the grid is laid under
        ''' the other controls of its container, across it and at least five lines tall; a
        ''' container without room grows, what stands below it moves down and what frames it grows.
        ''' </summary>
        Private Sub Place(grid As DSLGrid)
            Dim box As Control = grid.Parent
            Dim top As Integer = box.Controls.Cast(Of Control).Where(Function(c) c IsNot grid).Select(Function(c) c.Bottom).DefaultIfEmpty(0).Max() + 8
            grid.SetBounds(8, top, box.ClientSize.Width - 16, Math.Max(grid.ColumnHeadersHeight + 5 * grid.RowTemplate.Height + 4, box.ClientSize.Height - top - 8))
            grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Dim grow As Integer = grid.Bottom + 8 - box.ClientSize.Height
            While grow > 0 AndAlso Not TypeOf box Is Form
                For Each c As Control In box.Parent.Controls
                    If c Is box OrElse c.Dock <> DockStyle.None Then Continue For
                    If c.Top >= box.Bottom Then c.Top += grow Else If c.Bottom >= box.Bottom Then c.Height += grow
                Next
                box.Height += grow
                box = box.Parent
            End While
            If grow > 0 Then box.ClientSize = New Size(box.ClientSize.Width, box.ClientSize.Height + grow)
        End Sub

        ''' <summary>One column for each field of the grid's level, headed with the field's Heading.</summary>
        Public Sub MakeColumns(a As MemArray)
            a.Grid.Columns.Clear()
            For Each f As IDSLField In LevelFields(a)
                Dim c As Control = DirectCast(f, Control)
                Dim heading As String = CStr(c.GetType.GetProperty("Heading")?.GetValue(c))
                a.Grid.Columns.Add(c.Name, If(heading <> "", heading, c.Name))
            Next
        End Sub

        Public Function OfGrid(grid As DSLGrid) As MemArray
            Return Arrays.Values.First(Function(a) a.Grid Is grid)
        End Function

        Public Function OfLevel(level As Integer) As MemArray
            Return Arrays.Values.FirstOrDefault(Function(a) a.Grid IsNot Nothing AndAlso a.Level = level)
        End Function

        Private Function LevelFields(a As MemArray) As List(Of IDSLField)
            Return Bindings.Fields.Where(Function(f) a.Bufs.Contains(Bindings.BufferOf(f).B) AndAlso Bindings.LevelOf(f) = a.Level).ToList()
        End Function

        Public Function Copy(b As SolomonDataObject) As SolomonDataObject
            Dim c As SolomonDataObject = CType(Activator.CreateInstance(b.GetType), SolomonDataObject)
            c.CopyClass(b)
            Return c
        End Function

        Private Function Blank(b As SolomonDataObject) As SolomonDataObject
            Dim reg As Bindings.Buffer = Bindings.Buffers.Values.FirstOrDefault(Function(x) x.B Is b)
            Return If(reg IsNot Nothing AndAlso reg.N IsNot Nothing, Copy(reg.N), CType(Activator.CreateInstance(b.GetType), SolomonDataObject))
        End Function

        ''' <summary>Puts the current row into the buffers: blank values and the fields' defaults on the new line.</summary>
        Public Sub ToBuffers(a As MemArray)
            For i As Integer = 0 To a.Bufs.Count - 1
                a.Bufs(i).CopyClass(If(a.Current < a.Rows.Count, a.Rows(a.Current).Values(i), Blank(a.Bufs(i))))
            Next
            If a.Current >= a.Rows.Count AndAlso a.Grid IsNot Nothing Then LevelFields(a).ForEach(AddressOf Bindings.ApplyDefault)
        End Sub

        ''' <summary>Writes the buffers into the current row; on the new line this makes a new row.</summary>
        Public Sub FromBuffers(a As MemArray, marksChange As Boolean)
            If a.Current >= a.Rows.Count Then
                a.Rows.Add(New MemRow With {.Status = 0})
                a.Current = a.Rows.Count - 1
                marksChange = True
            ElseIf a.Rows(a.Current).Status = 4 AndAlso marksChange Then
                a.Rows(a.Current).Status = 2
            End If
            a.Rows(a.Current).Values = a.Bufs.Select(AddressOf Copy).ToList()
            If marksChange AndAlso a.Level < 15 Then Bindings.Status(a.Level) = 2
        End Sub

        ''' <summary>A field of the grid's level was changed: the current line takes it.</summary>
        Public Sub Edited(a As MemArray)
            FromBuffers(a, True)
            a.Dirty = True
            Display(a)
        End Sub

        Public Sub Display(a As MemArray)
            If a.Grid Is Nothing Then Return
            Moving = True
            Dim fields As List(Of IDSLField) = LevelFields(a)
            a.Grid.Rows.Clear()
            For Each r As MemRow In a.Rows
                a.Grid.Rows.Add(fields.Select(Function(f) CellText(a, r, f)).ToArray())
            Next
            a.Grid.Rows.Add(fields.Select(Function(f) CObj("")).ToArray())
            If a.Grid.Columns.Count > 0 Then a.Grid.CurrentCell = a.Grid.Rows(Math.Min(a.Current, a.Rows.Count)).Cells(0)
            Moving = False
            For Each f As IDSLField In fields
                Bindings.Show(f)
            Next
        End Sub

        Public Function CellText(a As MemArray, r As MemRow, f As IDSLField) As Object
            Dim i As Integer = a.Bufs.IndexOf(Bindings.BufferOf(f).B)
            Dim p As Reflection.PropertyInfo = Bindings.PropertyOf(r.Values(i), Bindings.Parse(f.FieldName)(1))
            Return If(p Is Nothing, "", CStr(p.GetValue(r.Values(i))).TrimEnd())
        End Function

        ''' <summary>Leaves the current line: its LineChkEvent when it was edited; False when refused.</summary>
        Public Function LeaveLine(a As MemArray) As Boolean
            If Not a.Dirty OrElse a.Current >= a.Rows.Count Then Return True
            If a.Grid.RaiseLineChk(a.Rows(a.Current).Status) = 32000 Then Return False
            FromBuffers(a, False)
            a.Dirty = False
            Return True
        End Function

        ''' <summary>A line is entered: the one left is checked, the new one shown and its LineGotFocusEvent raised.</summary>
        Public Sub Entered(a As MemArray, index As Integer)
            If index = a.Current AndAlso a.Focused Then Return
            Dim old As Integer = a.Current
            If LeaveLine(a) Then
                a.Current = Math.Min(index, a.Rows.Count)
                ToBuffers(a)
                a.Focused = True
                If a.Grid.RaiseLineGotFocus(If(a.Current < a.Rows.Count, a.Rows(a.Current).Status, 0S)) = 32000 Then
                    a.Current = old
                    ToBuffers(a)
                End If
            End If
            Display(a)
        End Sub

        ''' <summary>Reloads the grid's rows through its DBNav, header keys read now, its own key as a wildcard, or empties it; a row's columns fill its buffers in turn.</summary>
        Public Sub Load(grid As DSLGrid, Optional empty As Boolean = False)
            Dim a As MemArray = OfGrid(grid)
            Dim rows As List(Of Object()) = If(empty, New List(Of Object()), Bindings.NavRows(grid.DBNav, Nothing))
            a.Rows.Clear()
            a.Deleted.Clear()
            For Each row As Object() In rows
                Dim r As New MemRow With {.Status = 4}
                Dim at As Integer = 0
                For Each b As SolomonDataObject In a.Bufs
                    r.Values.Add(Blank(b))
                    ' A row holds its buffers one after the other.
                    r.Values.Last().FillFrom(row.Skip(at).ToArray())
                    at += r.Values.Last().ColumnValues().Count
                Next
                r.Loaded = Copy(r.Values(0))
                a.Rows.Add(r)
            Next
            a.Current = 0
            a.Dirty = False
            a.Focused = False
            ToBuffers(a)
            Display(a)
        End Sub

        ''' <summary>
        ''' Writes the array's deleted, changed and new rows to its table, each by the key it was
        ''' read with; a new row whose key is taken is refused.
        ''' </summary>
        Public Sub Write(a As MemArray)
            For Each r As MemRow In a.Deleted
                Db.WriteRow(a.Table, If(r.Loaded, r.Values(0)), "D")
            Next
            For Each r As MemRow In a.Rows.Where(Function(x) x.Status <> 4).OrderByDescending(Function(x) x.Status)
                Db.WriteRow(a.Table, r.Values(0), If(r.Status = 0, "N", "U"), r.Loaded)
            Next
        End Sub

        Public Sub Saved(a As MemArray)
            a.Deleted.Clear()
            For Each r As MemRow In a.Rows
                r.Status = 4
                r.Loaded = Copy(r.Values(0))
            Next
        End Sub

        ''' <summary>Deletes the current row; the next one becomes current. 9 when none is left after it.</summary>
        Public Function Delete(a As MemArray) As Short
            If a.Current >= a.Rows.Count Then Return 9
            If a.Rows(a.Current).Status <> 0 Then a.Deleted.Add(a.Rows(a.Current))
            a.Rows.RemoveAt(a.Current)
            a.Dirty = False
            ' The line that takes its place is entered anew: a new one gets its LineGotFocusEvent.
            a.Focused = False
            If a.Level < 15 Then Bindings.Status(a.Level) = 2
            ToBuffers(a)
            Return If(a.Current < a.Rows.Count, 0S, 9S)
        End Function

    End Module

End Namespace
