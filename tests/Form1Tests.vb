''' <summary>
''' Tests Form1 end to end. Lists writes word lists into a fresh temporary folder, and Open makes
''' that folder the process's current directory before building and showing the form. Sentence types
''' a template into TextBox2, clicks Button1 and reads the result from lblText. Because the current
''' directory is process-wide, Lists must run before Open for each form.
''' </summary>
Public Class Form1Tests
    ''' <summary>Writes the seven lists, one word each but the adjectives, into a new folder.</summary>
    Private Shared Function Lists(ByVal adjectives As String) As String
        ' A random folder name gives each test its own lists, so one test's lists never mix with
        ' another's.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' Each list ends in CRLF. Adjectives are written exactly as given, so a test can add blank
        ' lines.
        File.WriteAllText(Path.Combine(folder, "questionwords.txt"), "why" & vbCrLf)
        File.WriteAllText(Path.Combine(folder, "adjectives.txt"), adjectives)
        File.WriteAllText(Path.Combine(folder, "adverbs.txt"), "slowly" & vbCrLf)
        File.WriteAllText(Path.Combine(folder, "nouns.txt"), "dog" & vbCrLf)
        File.WriteAllText(Path.Combine(folder, "prepositions.txt"), "under" & vbCrLf)
        File.WriteAllText(Path.Combine(folder, "pronouns.txt"), "she" & vbCrLf)
        File.WriteAllText(Path.Combine(folder, "verbs.txt"), "ran" & vbCrLf)
        Return folder
    End Function

    Private Shared Function Open(ByVal folder As String) As Form
        Environment.CurrentDirectory = folder
        Dim form As New Form1()
        ' Showing the form makes its buttons visible, so PerformClick raises Click rather than
        ' doing nothing.
        form.Show()
        Return form
    End Function

    Private Shared Function Sentence(ByVal form As Form, ByVal template As String) As String
        ' Controls looks up a control by Name among the form's direct children.
        form.Controls("TextBox2").Text = template
        CType(form.Controls("Button1"), Button).PerformClick()
        Return form.Controls("lblText").Text
    End Function

    <Fact>
    Public Sub SentenceReplacesEachKeywordCapitalisesAndEndsWithAFullStop()
        ' Pronoun before noun and adverb before verb, or "pronoun" turns into "prodog".
        Using form As Form = Open(Lists("big" & vbCrLf))
            ' Each one-word list turns a keyword into a fixed word, so "the" becomes "The" and a
            ' full stop is appended.
            Assert.Equal("The big dog ran slowly under she why.", Sentence(form, "the adjective noun verb adverb preposition pronoun question word"))
            ' An empty box has no first letter to capitalise, and must not crash the click.
            Assert.Equal(".", Sentence(form, ""))
        End Using
    End Sub

    <Fact>
    Public Sub SentenceReplacesEveryCopyAndSkipsBlankLines()
        ' With the blank lines kept, an empty adjective would be picked almost surely.
        Using form As Form = Open(Lists("big" & vbCrLf & vbCrLf & vbCrLf & "big" & vbCrLf & vbCrLf))
            ' Every one of the eight copies is replaced, but only the first is capitalised.
            Assert.Equal("Big big big big big big big big.", Sentence(form, "adjective adjective adjective adjective adjective adjective adjective adjective"))
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheTemplateAndTheSentence()
        Using form As Form = Open(Lists("big" & vbCrLf))
            ' Filling both boxes first gives Button2 something to clear.
            Sentence(form, "noun")
            CType(form.Controls("Button2"), Button).PerformClick()
            Assert.Equal("", form.Controls("TextBox2").Text)
            Assert.Equal("", form.Controls("lblText").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ShippedListsLeaveNoKeyword()
        ' BaseDirectory is the test output folder, so the lists built with the program are used.
        Using form As Form = Open(AppDomain.CurrentDomain.BaseDirectory)
            ' Lowercasing catches a leftover keyword even when it is capitalised, as in
            ' "Adjective".
            Dim text As String = Sentence(form, "the adjective noun verb adverb preposition pronoun question word").ToLower()
            For Each keyword As String In {"adjective", "noun", "verb", "adverb", "preposition", "pronoun", "question word"}
                Assert.DoesNotContain(keyword, text)
            Next
        End Using
    End Sub
End Class
