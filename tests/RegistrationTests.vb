Imports Xunit

' SS19100: the modules' registration keys. No valid key is made or tried here.
<Collection("Screens")>
Public Class RegistrationTests

    <Fact>
    Public Sub ListsTheModulesAndRefusesAWrongKeyWithoutSavingIt()
        ' Saves an APINQ row so the grid has a known first line.
        Rows("insert into xssreg (module, regkey) values ('APINQ', '4147') returning 1")
        Dim form As SS19100.Form1 = Open(Of SS19100.Form1)(nag:=False)
        Assert.Equal("APINQ", Lines(form, "spread1")(0)(0))
        Line(form, "spread1", 1)
        Type(form, "cModule", "ARPAL")
        Type(form, "cKey", "12345")
        Press(form, "Save")
        Assert.Contains("Registration key is not valid", Answer("OK"))
        Assert.Null(Scalar("select regkey from xssreg where module = 'ARPAL'"))
        Close(form)
    End Sub

    <Fact>
    Public Sub ALineWithoutAModulePassesTheKeyCheckAndIsRefusedForItsModule()
        Dim form As SS19100.Form1 = Open(Of SS19100.Form1)(nag:=False)
        ' Lines count as the index selects the empty line after the last one. With no module
        ' typed, Save fails on the required field and saves nothing.
        Line(form, "spread1", Lines(form, "spread1").Count)
        Type(form, "cKey", "NOMODULE")
        Press(form, "Save")
        Assert.Equal("A value is required in this field.", Answer("OK"))
        Assert.Null(Scalar("select module from xssreg where regkey = 'NOMODULE'"))
        Close(form)
    End Sub

End Class
