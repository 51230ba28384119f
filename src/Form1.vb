Imports System.IO
Public Class Form1
    Dim adjectives, adverbs, nouns, prepositions, pronouns, verbs, questionwords As String
    Dim adj(0), adv(0), n(0), pre(0), pro(0), v(0), q(0) As String  'Variable Declarations and System.IO import
    ''' <summary>
    ''' One instance for the form's whole life, so quick clicks don't reseed from the same clock
    ''' value and repeat words.
    ''' </summary>
    Dim rnd As New Random()

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Capitalises only the first character and always appends a full stop, so an empty template
    ''' gives a lone full stop.
    ''' </summary>
    Private Function punctuation(ByVal original_string As String) As String
        Return UCase(Mid(original_string, 1, 1)) & Mid(original_string, 2) & "."
    End Function

    Private Function replacee(ByVal original_string As String) As String  'Does the replacing of keywords with various random words
        ' InStr returns 0 when the keyword is absent, so each loop runs until no copy of its
        ' keyword remains.
        Do While InStr(original_string, "pronoun") <> Nothing
            ' Pronoun must be replaced before noun, and adverb before verb, because noun and verb
            ' also match inside those longer words. The offset is the keyword length less one. For
            ' "the pronoun ran", InStr gives 5, so the kept text is "the " plus the rest from
            ' index 11, " ran".
            original_string = original_string.Substring(0, InStr(original_string, "pronoun") - 1) & pro(rnd.Next(0, pro.Length)) & original_string.Substring(InStr(original_string, "pronoun") + 6, original_string.Length - InStr(original_string, "pronoun") - 6)
        Loop 'Pronoun not pronoun(s) to save having to do plurals separately
        Do While InStr(original_string, "adverb") <> Nothing
            original_string = original_string.Substring(0, InStr(original_string, "adverb") - 1) & adv(rnd.Next(0, adv.Length)) & original_string.Substring(InStr(original_string, "adverb") + 5, original_string.Length - InStr(original_string, "adverb") - 5)
        Loop
        Do While InStr(original_string, "verb") <> Nothing
            original_string = original_string.Substring(0, InStr(original_string, "verb") - 1) & v(rnd.Next(0, v.Length)) & original_string.Substring(InStr(original_string, "verb") + 3, original_string.Length - InStr(original_string, "verb") - 3)
        Loop
        Do While InStr(original_string, "adjective") <> Nothing
            original_string = original_string.Substring(0, InStr(original_string, "adjective") - 1) & adj(rnd.Next(0, adj.Length)) & original_string.Substring(InStr(original_string, "adjective") + 8, original_string.Length - InStr(original_string, "adjective") - 8)
        Loop
        Do While InStr(original_string, "noun") <> Nothing
            original_string = original_string.Substring(0, InStr(original_string, "noun") - 1) & n(rnd.Next(0, n.Length)) & original_string.Substring(InStr(original_string, "noun") + 3, original_string.Length - InStr(original_string, "noun") - 3)
        Loop
        Do While InStr(original_string, "preposition") <> Nothing
            original_string = original_string.Substring(0, InStr(original_string, "preposition") - 1) & pre(rnd.Next(0, pre.Length)) & original_string.Substring(InStr(original_string, "preposition") + 10, original_string.Length - InStr(original_string, "preposition") - 10)
        Loop
        Do While InStr(original_string, "question word") <> Nothing
            original_string = original_string.Substring(0, InStr(original_string, "question word") - 1) & q(rnd.Next(0, q.Length)) & original_string.Substring(InStr(original_string, "question word") + 12, original_string.Length - InStr(original_string, "question word") - 12)
        Loop
        Return original_string
    End Function

    Private Function takeoutblank(ByVal original_string As String) As String  'Gets rid of blank lines
        Dim output_string As String
        ' Bare line feeds become CR LF, and a line break is added after the last word, since
        ' convert needs one after every word; the loop below drops it if the file already had one.
        output_string = Replace(Replace(original_string, ControlChars.NewLine, ControlChars.Lf), ControlChars.Lf, ControlChars.NewLine) & ControlChars.NewLine
        ' One Replace pass turns three line breaks into two, so it repeats until no doubled break
        ' is left.
        Do While InStr(output_string, ControlChars.NewLine & ControlChars.NewLine) <> Nothing
            output_string = Replace(output_string, ControlChars.NewLine & ControlChars.NewLine, ControlChars.NewLine)
        Loop
        Return output_string
    End Function

    ''' <summary>
    ''' Each entry is the text before a line break, so every word, the last included, must end with
    ''' a line break, as takeoutblank sees to. A string with no line break gives an empty array.
    ''' </summary>
    Private Function convert(ByVal original_string As String) 'Converts the giant string into an array
        Dim breakpos, currentpos, c, i As Integer
        breakpos = InStr(original_string, ControlChars.NewLine)
        Do While breakpos <> Nothing
            breakpos = InStr(breakpos + 1, original_string, ControlChars.NewLine)
            c = c + 1
        Loop
        Dim output_array(c - 1) As String 'Arrays can't be initialised until the size is known
        currentpos = 0
        For i = 0 To c - 1
            breakpos = InStr(breakpos + 1, original_string, ControlChars.NewLine)
            If breakpos = 0 Then
                breakpos = original_string.Length + 1
            End If
            output_array(i) = original_string.Substring(currentpos, breakpos - currentpos - 1)
            ' breakpos is the 1-based position of the carriage return, so breakpos + 1 is the
            ' 0-based start just past the line feed.
            currentpos = breakpos + 1
        Next
        Return output_array
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Relative paths resolve against the current working directory.
        Dim sr As New StreamReader("questionwords.txt")
        questionwords = takeoutblank(sr.ReadToEnd()) 'Read string in and then close stream reader to save memory
        sr.Close()
        sr = New StreamReader("adjectives.txt")
        adjectives = takeoutblank(sr.ReadToEnd())
        sr.Close()
        sr = New StreamReader("adverbs.txt")
        adverbs = takeoutblank(sr.ReadToEnd())
        sr.Close()
        sr = New StreamReader("nouns.txt")
        nouns = takeoutblank(sr.ReadToEnd())
        sr.Close()
        sr = New StreamReader("prepositions.txt")
        prepositions = takeoutblank(sr.ReadToEnd())
        sr.Close()
        sr = New StreamReader("pronouns.txt")
        pronouns = takeoutblank(sr.ReadToEnd())
        sr.Close()
        sr = New StreamReader("verbs.txt")
        verbs = takeoutblank(sr.ReadToEnd())
        sr.Close()
        ' Until these run, each array holds a single Nothing entry.
        adj = convert(adjectives) 'Convert the giant strings to a vast array of a manageable size
        adv = convert(adverbs)
        n = convert(nouns)
        pre = convert(prepositions)
        pro = convert(pronouns)
        v = convert(verbs)
        q = convert(questionwords)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        lblText.Text = punctuation(replacee(TextBox2.Text))
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TextBox2.Text = ""
        lblText.Text = ""
        TextBox2.Focus() 'So the user need only b*mp their keyboard to make use of this!
    End Sub

End Class
