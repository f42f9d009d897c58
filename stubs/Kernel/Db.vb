' Stand-in for the host ERP's kernel: its database layer. Cursors run their statement on
' PostgreSQL and keep every row in memory, so loops on several cursors can nest.
Imports System.Text.RegularExpressions
Imports Npgsql

Namespace Solomon.Kernel

    Friend Class SqlCursorInfo
        Public Flags As Integer
        Public WriteTables As String = ""
        Public Rows As New List(Of Object())
        Public Pos As Integer = -1

        Public ReadOnly Property Level As Integer
            Get
                Return Flags And 15
            End Get
        End Property
    End Class

    Friend Module Db

        Private Conn As NpgsqlConnection
        Private Tran As NpgsqlTransaction
        Private ReadOnly Cursors As New Dictionary(Of Short, SqlCursorInfo)
        Private ReadOnly VoidFunctions As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly CallPattern As New Regex("^\s*([A-Za-z_]\w*)\s*((?:'(?:[^']|'')*'\s*)*)$")
        Private ReadOnly Literal As New Regex("'((?:[^']|'')*)'")
        Private ReadOnly Keywords As String() = {"select", "insert", "update", "delete", "with", "create", "drop", "alter", "truncate"}

        ''' <summary>The connection string comes from SL_DB; the default is the database that db.sh starts.</summary>
        Public Function Connection() As NpgsqlConnection
            If Conn Is Nothing Then
                Conn = New NpgsqlConnection(If(Environment.GetEnvironmentVariable("SL_DB"), "Host=localhost;Port=5433;Database=collections;Username=postgres"))
                Conn.Open()
            End If
            Return Conn
        End Function

        Public Function Cursor(ByRef handle As Short) As SqlCursorInfo
            Dim c As SqlCursorInfo = Nothing
            If Not Cursors.TryGetValue(handle, c) Then
                c = New SqlCursorInfo
                Cursors(handle) = c
            End If
            Return c
        End Function

        Public Function OpenCursor(flags As Integer, writeTables As String) As Short
            Dim h As Short = CShort(Cursors.Keys.DefaultIfEmpty(0).Max() + 1)
            Cursors(h) = New SqlCursorInfo With {.Flags = flags, .WriteTables = If(writeTables, "")}
            Return h
        End Function

        Public Function AllCursors() As IEnumerable(Of SqlCursorInfo)
            Return Cursors.Values
        End Function

        Public Sub Reset()
            Cursors.Clear()
        End Sub

        Public Function Command(text As String) As NpgsqlCommand
            Return New NpgsqlCommand(text, Connection(), Tran)
        End Function

        ''' <summary>
        ''' Turns a call string (a procedure name followed by quoted values) into a call of the
        ''' database function with the values as parameters; other SQL runs as written, its @parmN
        ''' names filled from parms.
        ''' </summary>
        Public Function Prepare(sqlText As String, Optional parms As IList(Of String) = Nothing) As NpgsqlCommand
            Dim m As Match = CallPattern.Match(sqlText)
            Dim cmd As NpgsqlCommand
            If m.Success AndAlso Array.IndexOf(Keywords, m.Groups(1).Value.ToLower) < 0 Then
                Dim args As New List(Of String)
                For Each lit As Match In Literal.Matches(m.Groups(2).Value)
                    args.Add(lit.Groups(1).Value.Replace("''", "'"))
                Next
                If parms IsNot Nothing Then args.AddRange(parms)
                Dim names As String = String.Join(",", args.Select(Function(a, i) "@p" & i))
                cmd = Command(If(IsVoid(m.Groups(1).Value), "select null from ", "select * from ") & m.Groups(1).Value & "(" & names & ")")
                For i As Integer = 0 To args.Count - 1
                    cmd.Parameters.AddWithValue("p" & i, args(i))
                Next
            Else
                cmd = Command(sqlText)
                If parms IsNot Nothing Then
                    For i As Integer = 0 To parms.Count - 1
                        If sqlText.IndexOf("@parm" & (i + 1), StringComparison.OrdinalIgnoreCase) >= 0 Then cmd.Parameters.AddWithValue("parm" & (i + 1), parms(i))
                    Next
                End If
            End If
            Return cmd
        End Function

        Private Function IsVoid(name As String) As Boolean
            If Not VoidFunctions.ContainsKey(name) Then
                Using cmd As NpgsqlCommand = Command("select count(*) from pg_proc where proname = lower(@n) and prorettype = 'void'::regtype")
                    cmd.Parameters.AddWithValue("n", name)
                    VoidFunctions(name) = CLng(cmd.ExecuteScalar()) > 0
                End Using
            End If
            Return VoidFunctions(name)
        End Function

        Public Function Rows(sqlText As String, Optional parms As IList(Of String) = Nothing) As List(Of Object())
            Dim list As New List(Of Object())
            Using cmd As NpgsqlCommand = Prepare(sqlText, parms), r As NpgsqlDataReader = cmd.ExecuteReader()
                Do
                    While r.Read()
                        Dim row(r.FieldCount - 1) As Object
                        r.GetValues(row)
                        list.Add(row)
                    End While
                Loop While r.NextResult()
            End Using
            Return list
        End Function

        Public Sub BeginTran()
            If Tran Is Nothing Then Tran = Connection().BeginTransaction()
        End Sub

        Public Sub EndTran(commit As Boolean)
            If Tran Is Nothing Then Return
            If commit Then Tran.Commit() Else Tran.Rollback()
            Tran = Nothing
        End Sub

        ''' <summary>Column names and primary-key columns of a table, in table order.</summary>
        Public Function Columns(table As String, ByRef keys As List(Of String)) As List(Of String)
            Dim names As New List(Of String)
            Using cmd As NpgsqlCommand = Command("select * from " & table & " limit 0"), r As NpgsqlDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To r.FieldCount - 1
                    names.Add(r.GetName(i))
                Next
            End Using
            keys = New List(Of String)
            Using cmd As NpgsqlCommand = Command("select a.attname from pg_index i join pg_attribute a on a.attrelid = i.indrelid and a.attnum = any(i.indkey) where i.indisprimary and i.indrelid = @t::regclass")
                cmd.Parameters.AddWithValue("t", table)
                Using r As NpgsqlDataReader = cmd.ExecuteReader()
                    While r.Read()
                        keys.Add(r.GetString(0))
                    End While
                End Using
            End Using
            Return names
        End Function

        ''' <summary>
        ''' Writes a buffer to a table by position: "D" deletes by primary key, "N" inserts a new
        ''' row and refuses a key that is taken, otherwise the row is updated by primary key and
        ''' inserted when there was none. The primary key is read from key when given (the values
        ''' the row was read with), else from the buffer.
        ''' </summary>
        Public Sub WriteRow(table As String, buf As SolomonDataObject, mode As String, Optional key As SolomonDataObject = Nothing)
            Dim keys As List(Of String) = Nothing
            Dim names As List(Of String) = Columns(table, keys)
            Dim values As List(Of Object) = buf.ColumnValues()
            Dim old As List(Of Object) = If(key, buf).ColumnValues()
            Dim n As Integer = Math.Min(names.Count, values.Count)
            Dim where As String = String.Join(" and ", keys.Select(Function(k) k & " = @k" & names.IndexOf(k)))
            If where <> "" Then where = " where " & where
            Dim insert As String = "insert into " & table & " (" & String.Join(", ", names.Take(n)) & ") values (" & String.Join(", ", Enumerable.Range(0, n).Select(Function(i) "@v" & i)) & ")"
            Dim cmd As NpgsqlCommand
            If mode = "D" Then
                cmd = Command("delete from " & table & where)
            ElseIf mode = "N" Then
                cmd = Command(insert)
            Else
                cmd = Command("update " & table & " set " & String.Join(", ", Enumerable.Range(0, n).Select(Function(i) names(i) & " = @v" & i)) & where)
            End If
            For i As Integer = 0 To n - 1
                cmd.Parameters.AddWithValue("v" & i, values(i))
            Next
            For Each k As String In keys
                cmd.Parameters.AddWithValue("k" & names.IndexOf(k), old(names.IndexOf(k)))
            Next
            Try
                If cmd.ExecuteNonQuery() = 0 AndAlso mode <> "D" Then
                    cmd.CommandText = insert
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As PostgresException When ex.SqlState = "23505"
                Throw New InvalidOperationException("A record with the key " & String.Join(", ", keys.Select(Function(k) CStr(values(names.IndexOf(k))).Trim)) & " already exists in " & table & ".")
            End Try
            cmd.Dispose()
        End Sub

    End Module

End Namespace
