Imports System.Threading
Imports Npgsql
Imports Xunit

''' <summary>
''' Drives the screens as a user does: every form lives on one UI thread with its own message
''' loop; the test thread types, leaves fields, presses toolbar buttons and answers message boxes.
''' </summary>
Public Module Ui

    Private Pump As Control

    Private Sub Start()
        If Pump IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Pump = New Control()
                                Pump.CreateControl()
                                ready.Set()
                                Application.Run()
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs on the UI thread and waits for it; a screen that hangs fails the test after 30 seconds.</summary>
    Public Function Run(Of T)(f As Func(Of T)) As T
        Start()
        Dim call1 As IAsyncResult = Pump.BeginInvoke(f)
        If Not call1.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("The screen did not answer.")
        Return DirectCast(Pump.EndInvoke(call1), T)
    End Function

    Public Sub Run(a As Action)
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    ''' <summary>Starts an action that may open a message box, without waiting for it.</summary>
    Public Sub Post(a As Action)
        Start()
        Pump.BeginInvoke(Sub()
                             Try
                                 a()
                             Catch ex As Exception
                                 Failure = ex
                             End Try
                         End Sub)
    End Sub

    ''' <summary>What the screen threw while running a posted action; the next Settle fails with it.</summary>
    Private Failure As Exception

    ''' <summary>Waits until what was posted has run, or has opened a message box.</summary>
    Public Sub Settle()
        Thread.Sleep(50)
        Run(Sub() Application.DoEvents())
        If Failure IsNot Nothing Then
            Dim ex As Exception = Failure
            Failure = Nothing
            Throw New Exception("The screen failed", ex)
        End If
    End Sub

    ''' <summary>The modal message box that is open, or Nothing.</summary>
    Public Function OpenMessage() As Form
        Settle()
        Return Run(Function() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal))
    End Function

    ''' <summary>Waits for a message box, presses its button and returns its text.</summary>
    Public Function Answer(button As String) As String
        Dim box As Form = Nothing
        For i As Integer = 1 To 200
            box = OpenMessage()
            If box IsNot Nothing Then Exit For
        Next
        Assert.NotNull(box)
        Dim text As String = Run(Function()
                                     Dim t As String = CStr(box.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(box))
                                     box.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
                                     Return t
                                 End Function)
        For i As Integer = 1 To 100
            If OpenMessage() IsNot box Then Exit For
        Next
        Settle()
        Return text
    End Function

    ''' <summary>The texts of the open dialog's controls and list items.</summary>
    Public Function DialogTexts() As List(Of String)
        Dim box As Form = OpenMessage()
        Assert.NotNull(box)
        Return Run(Function() AllControls(box).SelectMany(Function(c) If(TypeOf c Is ComboBox, DirectCast(c, ComboBox).Items.Cast(Of Object).Select(Function(i) i.ToString), {c.Text})).ToList())
    End Function

    Public Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' Opens a screen's Form1 as the program does, with its start parameters, and answers the
    ''' nag of the unregistered package; make gives the form where the screen's code reaches it as
    ''' its default instance (My.Forms).
    ''' </summary>
    Public Function Open(Of F As {Form, New})(Optional parms As String = Nothing, Optional nag As Boolean = True, Optional make As Func(Of F) = Nothing) As F
        Environment.SetEnvironmentVariable("SL_PARMS", parms)
        Dim form As F = Run(Function() If(make Is Nothing, New F(), make()))
        Post(Sub() form.Show())
        If nag Then Assert.Contains("has not been registered", Answer("OK"))
        Settle()
        Return form
    End Function

    Public Sub Close(form As Form)
        Run(Sub() form.Close())
    End Sub

    Public Function Field(form As Form, name As String) As Control
        Return Run(Function() form.Controls.Find(name, True)(0))
    End Function

    ''' <summary>
    ''' Types into a field and leaves it (a combo takes the item of that text, a check box "1" or
    ''' "0", an option button is clicked); a message box that this opens stays open.
    ''' </summary>
    Public Sub Type(form As Form, name As String, text As String)
        Dim c As Control = Field(form, name)
        Run(Sub()
                form.Activate()
                c.Focus()
                If TypeOf c Is ComboBox Then
                    Dim combo As ComboBox = DirectCast(c, ComboBox)
                    combo.SelectedIndex = combo.Items.Cast(Of Object).ToList().FindIndex(Function(i) i.ToString = text)
                ElseIf TypeOf c Is CheckBox AndAlso DirectCast(c, CheckBox).Checked <> (text = "1") OrElse TypeOf c Is RadioButton Then
                    Click(c)
                Else
                    c.Text = text
                End If
            End Sub)
        Post(Sub() form.SelectNextControl(c, True, True, True, True))
        Settle()
    End Sub

    Public Function Value(form As Form, name As String) As String
        Dim c As Control = Field(form, name)
        Return Run(Function() c.Text)
    End Function

    ''' <summary>Presses a button of the screen's toolbar, from the given field when one is named.</summary>
    Public Sub Press(form As Form, button As String, Optional from As String = Nothing)
        If from IsNot Nothing Then
            Dim c As Control = Field(form, from)
            Run(Sub() c.Focus())
        End If
        Post(Sub() form.Controls.OfType(Of ToolStrip).First(Function(t) t.Name = "Toolbar").Items(button).PerformClick())
        Settle()
    End Sub

    ''' <summary>Goes to a line of a grid; the line after the last is the blank one for a new row.</summary>
    Public Sub Line(form As Form, grid As String, index As Integer)
        Dim g As DataGridView = DirectCast(Field(form, grid), DataGridView)
        Post(Sub()
                 g.Focus()
                 g.CurrentCell = g.Rows(index).Cells(0)
             End Sub)
        Settle()
    End Sub

    ''' <summary>The lines of a grid as their cells' texts, without the blank line.</summary>
    Public Function Lines(form As Form, grid As String) As List(Of String())
        Dim g As DataGridView = DirectCast(Field(form, grid), DataGridView)
        Return Run(Function() g.Rows.Cast(Of DataGridViewRow).Take(g.Rows.Count - 1).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()).ToList())
    End Function

    ''' <summary>A click as the user's, also on a control that is hidden.</summary>
    Private Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks a check box, option button or button, also one that is hidden.</summary>
    Public Sub Choose(form As Form, name As String)
        Dim c As Control = Field(form, name)
        Post(Sub() Click(c))
        Settle()
    End Sub

    Public Sub Click(form As Form, name As String)
        Dim c As Control = Field(form, name)
        Post(Sub() DirectCast(c, Button).PerformClick())
        Settle()
    End Sub

    ''' <summary>The host's install folder, from its registry value.</summary>
    Public Function HostFolder() As String
        Return CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\DynamicsSL").GetValue("ParentDirectory"))
    End Function

    ''' <summary>Empties a folder of the host's that the stand-ins write into.</summary>
    Public Sub Empty(folder As String)
        If IO.Directory.Exists(HostFolder() & folder) Then IO.Directory.Delete(HostFolder() & folder, True)
    End Sub

    ''' <summary>The texts of the files that the stand-ins wrote into a host folder, by name.</summary>
    Public Function Written(folder As String) As String()
        If Not IO.Directory.Exists(HostFolder() & folder) Then Return {}
        Return IO.Directory.GetFiles(HostFolder() & folder).OrderBy(Function(f) f).Select(AddressOf IO.File.ReadAllText).ToArray()
    End Function

    '---- the database

    Public Function Rows(sql As String, ParamArray args As Object()) As List(Of Object())
        Using conn As New NpgsqlConnection(Environment.GetEnvironmentVariable("SL_DB")), cmd As New NpgsqlCommand(sql, conn)
            conn.Open()
            For i As Integer = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("p" & i, args(i))
            Next
            Dim list As New List(Of Object())
            Using r As NpgsqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim row(r.FieldCount - 1) As Object
                    r.GetValues(row)
                    list.Add(row)
                End While
            End Using
            Return list
        End Using
    End Function

    Public Function Scalar(sql As String, ParamArray args As Object()) As Object
        Dim list As List(Of Object()) = Rows(sql, args)
        Return If(list.Count = 0, Nothing, list(0)(0))
    End Function

End Module
