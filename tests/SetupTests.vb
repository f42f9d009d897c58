Imports Xunit

' XC14700: the package setup and the statement report it uses.
<Collection("Screens")>
Public Class SetupTests

    ''' <summary>
    ''' Every test here opens Form1 through Open, which also answers the unregistered-package
    ''' message, and closes it at the end; the form is read only after the screen has loaded.
    ''' </summary>
    <Fact>
    Public Sub OpensWithTheSavedSetupAndTheStatementReport()
        Dim form As XC14700.Form1 = Open(Of XC14700.Form1)()
        Assert.Equal("CALL", Value(form, "cDefAddAction"))
        Assert.Equal("ARCOLLECTIONS", Value(form, "cesaSelectedFormatName"))
        ' Only the end of the statement report's file name is checked, so whatever folder precedes
        ' it does not matter.
        Assert.EndsWith("AR\08600.rpt", Value(form, "cStatementFileNameLBL"))
        Close(form)
    End Sub

    <Fact>
    Public Sub SavesTheDefaultActionAndPath()
        Dim form As XC14700.Form1 = Open(Of XC14700.Form1)()
        Type(form, "cDefAddAction", "EMAIL")
        Type(form, "cDefFilePath", "C:\Letters\")
        Press(form, "Save")
        ' Only the first row that the query returns is compared, as a {defaddaction, deffilepath}
        ' pair.
        Assert.Equal({"EMAIL", "C:\Letters\"}, Rows("select defaddaction, deffilepath from xarcolpalsetup")(0))
        Close(form)
    End Sub

    <Fact>
    Public Sub RefusesAnInactiveDefaultAction()
        Dim form As XC14700.Form1 = Open(Of XC14700.Form1)()
        ' Leaving the field with an inactive action opens a message box that stays open until
        ' Answer presses OK, and its text must name the action.
        Type(form, "cDefAddAction", "OLDCALL")
        Assert.Contains("OLDCALL", Answer("OK"))
        ' The valid value is set directly on the UI thread, without leaving the field, so closing
        ' the form raises no further message.
        Run(Sub() form.cDefAddAction.Text = "CALL")
        Close(form)
    End Sub

    <Fact>
    Public Sub BrowseAddsOneTrailingBackslashAndSaveWritesIt()
        Dim form As XC14700.Form1 = Open(Of XC14700.Form1)()
        ' The dialog's selected path is preset, so answering OK after the browse click picks
        ' "/tmp" with no user choosing a folder.
        Run(Sub() form.FolderBrowserDialog1.SelectedPath = "/tmp")
        Click(form, "cmd_browse")
        Answer("OK")
        ' The browse step adds one backslash: "/tmp" becomes "/tmp\".
        Assert.Equal("/tmp\", Value(form, "cDefFilePath"))
        Press(form, "Save")
        Assert.Equal("/tmp\", Scalar("select deffilepath from xarcolpalsetup"))
        Close(form)
    End Sub

    <Fact>
    Public Sub WithoutTheCollectionsFormatTheFirstFormatIsShown()
        ' The collections format is renamed so the screen cannot find it; the "returning 1" clause
        ' gives Rows a result to read from the update.
        Rows("update rptformat set formatname = 'OTHER' where formatname = 'ARCOLLECTIONS' returning 1")
        Try
            Dim form As XC14700.Form1 = Open(Of XC14700.Form1)()
            Assert.Equal("STANDARD", Value(form, "cesaSelectedFormatName"))
            Close(form)
        Finally
            ' Finally restores the name even when an assertion fails, so later tests find the
            ' format again.
            Rows("update rptformat set formatname = 'ARCOLLECTIONS' where formatname = 'OTHER' returning 1")
        End Try
    End Sub

End Class
