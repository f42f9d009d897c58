Imports Xunit

' XC26500: letter and e-mail templates with their bookmark lines.
<Collection("Screens")>
Public Class TemplateTests

    ''' <summary>
    ''' All the tests share one path in the temp folder, and each test writes the file before the
    ''' screen must find it.
    ''' </summary>
    Private Shared ReadOnly TemplateFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "xc26500.dot")

    Private Function WithTemplate(id As String, ParamArray bookmarks As String()) As XC26500.Form1
        Rows("insert into xtempl (templid, templdesc, templtype, templtarget) values (@p0, 'Saved', 'EM', '%') returning 1", id)
        For Each b As String In bookmarks
            Rows("insert into xtempld (templid, bookmark, datafield) values (@p0, @p1, 'CUNAME') returning 1", id, b)
        Next
        Dim form As XC26500.Form1 = Open(Of XC26500.Form1)()
        Type(form, "cTemplateID", id)
        Return form
    End Function

    <Fact>
    Public Sub ANewTemplateWithItsLinesIsSavedStampedAndLoadedAgain()
        ' The path field refuses a file that does not exist, so the file is written before its
        ' path is typed.
        IO.File.WriteAllText(TemplateFile, "Dear ~NAME~")
        Dim form As XC26500.Form1 = Open(Of XC26500.Form1)()
        Type(form, "cTemplateID", "LETTER1")
        Type(form, "cTEMPLDESC", "First letter")
        Type(form, "cTEMPLPATH", TemplateFile)
        Line(form, "spread1", 0)
        Type(form, "cBOOKMARK", "NAME")
        Type(form, "cDatafield", "CUNAME")
        Press(form, "Save")
        ' Saving stamps crtd_prog with the screen's name. The type is expected as "DO" and the
        ' target as "%" even though neither was typed.
        Assert.Equal({"First letter", "DO", TemplateFile, "%", "XC26500"}, Rows("select templdesc, templtype, templpath, templtarget, crtd_prog from xtempl where templid = 'LETTER1'")(0))
        Assert.Equal({"NAME", "CUNAME", "XC26500"}, Rows("select bookmark, datafield, crtd_prog from xtempld where templid = 'LETTER1'")(0))
        ' New clears the screen, so typing the id again must reload both the header and its lines
        ' from the database.
        Press(form, "New")
        Type(form, "cTemplateID", "LETTER1")
        Assert.Equal("First letter", Value(form, "cTEMPLDESC"))
        Assert.Equal("NAME", Lines(form, "spread1")(0)(0))
        Close(form)
    End Sub

    <Fact>
    Public Sub ThePathMustNameAnExistingFileAndANewTypeClearsIt()
        Dim form As XC26500.Form1 = WithTemplate("PATHS")
        Type(form, "cTEMPLPATH", "/no/such/template.dot")
        Assert.Contains("You must select an existing file.", Answer("OK"))
        IO.File.WriteAllText(TemplateFile, "Dear ~NAME~")
        ' The path is set without leaving the field, so the existence check does not run again
        ' before the type changes.
        Run(Sub() form.cTEMPLPATH.Text = TemplateFile)
        ' Choosing another type must empty the path even when the path names an existing file.
        Type(form, "cTEMPLTYPE", "Word Document")
        Assert.Equal("", Value(form, "cTEMPLPATH"))
        Close(form)
    End Sub

    <Fact>
    Public Sub BrowseOffersTheFilesOfTheTemplateType()
        Dim form As XC26500.Form1 = WithTemplate("BROWSE")
        Click(form, "cbBrowse")
        ' The saved template has type 'EM', so the file dialog's filter, read from its combo
        ' items, offers e-mail text files; Cancel then closes the dialog without a choice.
        Assert.Contains("EMail Templates (*.txt)", DialogTexts())
        Answer("Cancel")
        Close(form)
    End Sub

    <Fact>
    Public Sub TargetCustomerOnlyDeletesEveryLineAndANewOneTakesTheTemplate()
        Dim form As XC26500.Form1 = WithTemplate("CONLY", "NAME", "ADDR")
        Assert.Equal(2, Lines(form, "spread1").Count)
        Line(form, "spread1", 0)
        ' Choosing "Customer Only" removes every line from the grid. The later save keeps only the
        ' line typed afterwards, so the removed lines also leave the database.
        Type(form, "cbTarget", "Customer Only")
        Assert.Empty(Lines(form, "spread1"))
        Type(form, "cBOOKMARK", "NEW")
        Press(form, "Save")
        Assert.Equal({"NEW"}, Rows("select bookmark from xtempld where templid = 'CONLY'").Select(Function(r) r(0)))
        Close(form)
    End Sub

    <Fact>
    Public Sub NewEmptiesTheLinesOfTheTemplateLeft()
        Dim form As XC26500.Form1 = WithTemplate("LEFT", "NAME")
        ' New is pressed from the id field, and it must also empty the grid that the loaded
        ' template left behind.
        Press(form, "New", "cTemplateID")
        Assert.Empty(Lines(form, "spread1"))
        Close(form)
    End Sub

    <Fact>
    Public Sub ADataFieldIsLookedUpForTheTarget()
        Dim form As XC26500.Form1 = WithTemplate("FIELDS")
        Line(form, "spread1", 0)
        Type(form, "cBOOKMARK", "X")
        ' A data field that is not found for the template's target opens a message naming that
        ' field.
        Type(form, "cDatafield", "NOPE")
        Assert.Contains("NOPE", Answer("OK"))
        ' A valid field is set directly, so closing raises no second message.
        Run(Sub() form.cDatafield.Text = "CUNAME")
        Close(form)
    End Sub

    <Fact>
    Public Sub NextAndPreviousMoveBetweenTemplates()
        ' NAVB has an id and a description but no lines. Next from NAVA must show NAVB with an
        ' empty grid, and Previous must reload NAVA's single line.
        Rows("insert into xtempl (templid, templdesc) values ('NAVB', 'Second') returning 1")
        Dim form As XC26500.Form1 = WithTemplate("NAVA", "NAME")
        Press(form, "Next")
        Assert.Equal("NAVB", Value(form, "cTemplateID"))
        Assert.Empty(Lines(form, "spread1"))
        Press(form, "Previous")
        Assert.Equal("NAVA", Value(form, "cTemplateID"))
        Assert.Single(Lines(form, "spread1"))
        Close(form)
    End Sub

End Class
