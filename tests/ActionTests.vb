Imports Xunit

' XC16800: action codes and the users assigned to each.
<Collection("Screens")>
Public Class ActionTests

    ''' <summary>
    ''' Rows puts a user under EMAIL before the screen opens, so only EMAIL should show a user line;
    ''' the action grid lists its four actions by id, starting on CALL with an empty user grid.
    ''' </summary>
    <Fact>
    Public Sub ListsActionsAndTheUsersOfTheCurrentOneWithTheirNames()
        Rows("insert into xnaactionusr (actionid, userid, status) values ('EMAIL', 'JSMITH', 'A') returning 1")
        Dim form As XC16800.Form1 = Open(Of XC16800.Form1)()
        Assert.Equal({"CALL", "EMAIL", "LETTER", "OLDCALL"}, Lines(form, "Spread1").Select(Function(l) l(0)))
        Assert.Empty(Lines(form, "Spread2"))
        ' Line indexes from zero: 1 is EMAIL in the order asserted above, and choosing it loads
        ' that action's users and the name of the user on the current line.
        Line(form, "Spread1", 1)
        Assert.Equal("EMAIL", Value(form, "cACTIONID"))
        Assert.Equal("JSMITH", Lines(form, "Spread2")(0)(0))
        Assert.Equal("Jane Smith", Value(form, "cUserName"))
        ' Last moves to OLDCALL, the fourth and final action line.
        Press(form, "Last", "Spread1")
        Assert.Equal("OLDCALL", Value(form, "cACTIONID"))
        Close(form)
    End Sub

    <Fact>
    Public Sub ANewUserLineTakesTheActionAndStatusAAndIsSavedWithStamps()
        Dim form As XC16800.Form1 = Open(Of XC16800.Form1)()
        Line(form, "Spread1", 2)
        Line(form, "Spread2", 0)
        Type(form, "cUserID", "MBROWN")
        Assert.Equal("Mark Brown", Value(form, "cUserName"))
        Type(form, "cStatus1", "Inactive")
        Press(form, "Save")
        ' The saved row takes the current action and status A, whatever status was typed;
        ' lupd_user is SYSADMIN because the session falls back to it when SL_USER is unset.
        Assert.Equal({"LETTER", "A", "XC16800", "SYSADMIN"}, Rows("select actionid, status, crtd_prog, lupd_user from xnaactionusr where userid = 'MBROWN'")(0))
        Assert.Equal("Active", Value(form, "cStatus1"))
        Close(form)
    End Sub

    <Fact>
    Public Sub EachGridShowsItsLinesWithinItsFrameUnderTheFieldsHeadings()
        Dim form As XC16800.Form1 = Open(Of XC16800.Form1)()
        For Each name As String In {"Spread1", "Spread2"}
            Dim g As DataGridView = DirectCast(Field(form, name), DataGridView)
            ' Each grid must fit inside its parent's client area and have room for its headers
            ' plus at least five rows.
            Assert.True(Run(Function() g.Bottom <= g.Parent.ClientSize.Height AndAlso g.Right <= g.Parent.ClientSize.Width AndAlso g.DisplayRectangle.Height >= g.ColumnHeadersHeight + 5 * g.RowTemplate.Height))
        Next
        Assert.Equal({"Action ID", "Description", "Next Contact # Days"}, Run(Function() form.Spread1.Columns.Cast(Of DataGridViewColumn).Take(3).Select(Function(c) c.HeaderText).ToArray()))
        Close(form)
    End Sub

    <Fact>
    Public Sub AnActionIsAddedAndChangedWithItsCreatedStampKept()
        Dim form As XC16800.Form1 = Open(Of XC16800.Form1)()
        ' Index 4 is past the four existing actions, so it is the new line.
        Line(form, "Spread1", 4)
        Type(form, "cACTIONID", "VISIT")
        ' A new id brings up a message, which is answered OK before typing goes on.
        Assert.Contains("has not been registered", Answer("OK"))
        Type(form, "cActionDesc", "Site visit")
        Type(form, "cNextCotactNumDays", "5")
        Press(form, "Save")
        Assert.Equal({"Site visit", 5, "A", "XC16800"}, Rows("select actiondesc, nextcotactnumdays, actionstatus, crtd_prog from xaction where actionid = 'VISIT'")(0))
        ' The created stamp is changed by hand so the next save can show that an update keeps
        ' crtd_prog and only sets lupd_prog.
        Rows("update xaction set crtd_prog = 'OLDPROG' where actionid = 'CALL' returning 1")
        Close(form)
        ' The reopened screen starts on CALL, so the typed description changes that action.
        form = Open(Of XC16800.Form1)()
        Type(form, "cActionDesc", "Call the customer")
        Press(form, "Save")
        Assert.Equal({"Call the customer", "OLDPROG", "XC16800"}, Rows("select actiondesc, crtd_prog, lupd_prog from xaction where actionid = 'CALL'")(0))
        Close(form)
    End Sub

    <Fact>
    Public Sub MovingToAnotherActionWithUnsavedUsersIsRefused()
        Dim form As XC16800.Form1 = Open(Of XC16800.Form1)()
        Line(form, "Spread2", 0)
        Type(form, "cUserID", "JSMITH")
        ' Moving off CALL with its typed user line unsaved is refused, and the screen stays on
        ' CALL.
        Line(form, "Spread1", 1)
        Assert.Contains("Please save this record first", Answer("OK"))
        Assert.Equal("CALL", Value(form, "cACTIONID"))
        Close(form)
    End Sub

    <Fact>
    Public Sub ADeletedUserLineIsRemovedAndAnUnknownUserRefused()
        Rows("insert into xnaactionusr (actionid, userid, status) values ('OLDCALL', 'JSMITH', 'A') returning 1")
        Dim form As XC16800.Form1 = Open(Of XC16800.Form1)()
        Line(form, "Spread1", 3)
        Line(form, "Spread2", 0)
        Press(form, "Delete")
        Assert.Empty(Lines(form, "Spread2"))
        Press(form, "Save")
        ' Scalar gives Nothing when OLDCALL has no user row left.
        Assert.Null(Scalar("select userid from xnaactionusr where actionid = 'OLDCALL'"))
        Line(form, "Spread2", 0)
        Type(form, "cUserID", "NOBODY")
        Assert.Contains("NOBODY", Answer("OK"))
        Type(form, "cUserID", "JSMITH")
        Close(form)
    End Sub

End Class
