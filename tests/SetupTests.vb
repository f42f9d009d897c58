Imports Xunit

' XC14700: the package setup and the statement report it uses.
<Collection("Screens")>
Public Class SetupTests

    <Fact>
    Public Sub OpensWithTheSavedSetupAndTheStatementReport()
        Dim form As XC14700.Form1 = Open(Of XC14700.Form1)()
        Assert.Equal("CALL", Value(form, "cDefAddAction"))
        Assert.Equal("ARCOLLECTIONS", Value(form, "cesaSelectedFormatName"))
        Assert.EndsWith("AR\08600.rpt", Value(form, "cStatementFileNameLBL"))
        Close(form)
    End Sub

    <Fact>
    Public Sub SavesTheDefaultActionAndPath()
        Dim form As XC14700.Form1 = Open(Of XC14700.Form1)()
        Type(form, "cDefAddAction", "EMAIL")
        Type(form, "cDefFilePath", "C:\Letters\")
        Press(form, "Save")
        Assert.Equal({"EMAIL", "C:\Letters\"}, Rows("select defaddaction, deffilepath from xarcolpalsetup")(0))
        Close(form)
    End Sub

End Class
