''' <summary>
''' Tests MultiLanguage against temporary language files. In these files the first line is the saved
''' language, a section opens with ";[Name" and closes with "];", and each entry is "key = value"
''' with optional // notes. They check translation with %var and %n, the numbered error texts,
''' section listing, and the formLangSelect dialog, which is answered through Dialogs.
''' </summary>
Public Class MultiLanguageTests

    'Two sections, English saved; the German one is left without its closing "];".
    Private Shared ReadOnly TwoLanguages As String() = {
        "English",
        ";[English//the first",
        "// a comment line",
        "1 = Hello %var and %var%nbye // a note",
        "2 = a = b",
        "];",
        ";[German",
        "1 = Hallo"}

    ''' <summary>
    ''' "Français" is a prefix of "Français (Canada)", so getting "Bonjour" shows the exact section
    ''' name is matched. The names also carry a non-ASCII letter.
    ''' </summary>
    Private Shared ReadOnly French As String() = {"Français", ";[Français", "1 = Bonjour", "];", ";[Français (Canada)", "1 = Allo"}

    Private Shared Function LangFile(ByVal lines As String()) As String
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    <Fact>
    Public Sub GetML_TranslatesInTheSavedOrTheSetLanguage()
        Dim ml As New MultiLanguage()
        ml.setFile(LangFile(TwoLanguages), True)

        Assert.Equal("English", ml.getSavedLang())
        ' Worked example: "Hello %var and %var%nbye // a note" with Ann and Bob fills each %var in
        ' order, turns %n into vbNewLine and drops the trailing note.
        Assert.Equal("Hello Ann and Bob" & vbNewLine & "bye", ml.getML("1", "Ann", "Bob"))
        ' The value is everything after the first " = ", so "a = b" stays whole.
        Assert.Equal("a = b", ml.getML("2"))
        ml.setLang("German")
        ' German has no closing "];", yet its key is still found.
        Assert.Equal("Hallo", ml.getML("1"))
        ' Switching files reads that file's saved language, here Français.
        ml.setFile(LangFile(French), True)
        Assert.Equal("Bonjour", ml.getML("1"))
    End Sub

    <Fact>
    Public Sub GetML_KeepsTheSlashesAndPercentNOfAValue()
        Dim ml As New MultiLanguage()
        ml.setFile(LangFile(TwoLanguages), True)

        ' Argument values are not processed again, so their "//" and "%n" stay as typed.
        Assert.Equal("Hello http://x.org and 50%n" & vbNewLine & "bye", ml.getML("1", "http://x.org", "50%n"))
    End Sub

    <Fact>
    Public Sub GetML_ReturnsTheErrorTexts()
        Dim file As String = LangFile(TwoLanguages)
        Dim ml As New MultiLanguage()
        ' With no file set, the result is the plain "Error".
        Assert.Equal("Error", ml.getML("1"))

        ml.setFile(file, True)
        ' Two %var markers but only one argument gives "Error".
        Assert.Equal("Error", ml.getML("1", "Ann"))
        ' A key missing from the saved language gives Error2.
        Assert.Equal("Error2", ml.getML("9"))
        ml.setLang("French")
        ' An unknown language gives Error1.
        Assert.Equal("Error1", ml.getML("1"))
        ml.setLang("German")
        ' A missing key in the unclosed German section gives Error3, not Error2.
        Assert.Equal("Error3", ml.getML("9"))
        ml.setFile(file & ".missing")
        ' A file that does not exist gives Error4.
        Assert.Equal("Error4", ml.getML("1"))
    End Sub

    <Fact>
    Public Sub GetLangs_ListsTheSectionsAndGetLangCountCountsThem()
        Dim ml As New MultiLanguage()
        Dim file As String = LangFile(TwoLanguages)

        ' Only ";[" lines count as sections, and "//the first" is cut from the name.
        Assert.Equal({"English", "German"}, ml.getLangs(file))
        Assert.Equal(2, ml.getLangCount(file))
        Assert.Equal({"Français", "Français (Canada)"}, ml.getLangs(LangFile(French)))
        ' A file with no sections lists just "Error".
        Assert.Equal({"Error"}, ml.getLangs(LangFile({})))
    End Sub

    <Fact>
    Public Sub FormLangSelect_SavesThePickedLanguageAsTheFirstLine()
        Dim file As String = LangFile(TwoLanguages)
        ' Index 1 is German. The Save box answer is queued before the click that opens it.
        Answer("Select Your Language", Sub(dialog)
                                           dialog.Controls.OfType(Of ComboBox)().Single().SelectedIndex = 1
                                           Answer("Save", Sub(box) box.Close())
                                           dialog.Controls.OfType(Of Button)().Single().PerformClick()
                                       End Sub)

        Call New MultiLanguage().formLangSelect(file)

        ' Only the first line is replaced; every section line stays as it was.
        Assert.Equal({"German"}.Concat(TwoLanguages.Skip(1)), IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub FormLangSelect_WithNothingPicked_SaysSoAndKeepsTheFile()
        Dim file As String = LangFile(TwoLanguages)
        Dim message As String = ""
        Answer("Select Your Language", Sub(dialog)
                                           Answer("Error", Sub(box)
                                                               message = MessageText(box)
                                                               box.Close()
                                                           End Sub)
                                           ' With nothing selected, the click opens the Error box.
                                           ' The test then closes the dialog itself so that
                                           ' formLangSelect returns.
                                           dialog.Controls.OfType(Of Button)().Single().PerformClick()
                                           dialog.Close()
                                       End Sub)

        Call New MultiLanguage().formLangSelect(file)

        Assert.Equal("You must select a Language", message)
        Assert.Equal(TwoLanguages, IO.File.ReadAllLines(file))
    End Sub

End Class
