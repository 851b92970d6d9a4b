''' <summary>
''' Drives Form1 through the same key events and menu clicks a user would, then checks both
''' RichTextBox panes, the clipboard, files on disk and the splash window. Protected Control
''' handlers are reached by reflection through Raise, and every conversion goes through Converted,
''' which builds a new form each time so both panes start empty. Menu clicks that open modal windows
''' are answered by a timer from AnswerNextDialogs, started before the click, because PerformClick
''' only returns once the window closes. Conversion tests assert roman and syllabic spellings in one
''' or both directions.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Finds a non-public instance method declared on Control by name, such as "OnKeyUp", and calls
    ''' it on the target with the single event argument, so the form's handlers run as if Windows
    ''' had raised the event.
    ''' </summary>
    Private Shared Sub Raise(target As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(target, New Object() {args})
    End Sub

    ' A conversion as the program makes it: a key typed in one pane, whose KeyPress comes before the
    ' text is in and whose KeyUp comes after, then the other pane read.
    Private Shared Function Converted(text As String, typedIn As Func(Of Form1, RichTextBox), shownIn As Func(Of Form1, RichTextBox)) As String
        Using form As New Form1
            Raise(typedIn(form), "OnKeyPress", New KeyPressEventArgs(" "c))
            typedIn(form).Text = text
            Raise(typedIn(form), "OnKeyUp", New KeyEventArgs(Keys.Space))
            ' The other pane is read while the form is still alive; Using disposes the form only
            ' after the return value is taken.
            Return shownIn(form).Text
        End Using
    End Function

    Private Shared Function ToSyllabics(roman As String) As String
        Return Converted(roman, Function(f) f.RichTextBox1, Function(f) f.RichTextBox2)
    End Function

    Private Shared Function ToRoman(syllabics As String) As String
        Return Converted(syllabics, Function(f) f.RichTextBox2, Function(f) f.RichTextBox1)
    End Function

    <Fact>
    Public Sub RomanPaneKeystrokeWritesSyllabics()
        Assert.Equal("ᐅᖃᖅᑐᖓ", ToSyllabics("uqaqtunga"))
    End Sub

    <Fact>
    Public Sub SyllabicPaneKeystrokeWritesRoman()
        Assert.Equal("uqaqtunga", ToRoman("ᐅᖃᖅᑐᖓ"))
        ' Spaces pass through unchanged, so each word converts on its own: "ᙱ ᐁ" gives "nngi", a
        ' space, then "ai".
        Assert.Equal("nngi ai", ToRoman("ᙱ ᐁ"))
    End Sub

    Private Shared Sub EditingMenuActsOnItsPane(pane As RichTextBox, other As RichTextBox, menu As ToolStripMenuItem)
        ' Items are matched on their exact caption; First throws if none matches, so a renamed
        ' menu item fails here.
        Dim item = Function(name As String) menu.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = name)
        pane.Text = "abc"
        other.Text = "xyz"
        item("Select All").PerformClick()
        Assert.Equal("abc", pane.SelectedText)
        ' The clipboard is emptied first, so the next assertion only passes if Copy itself put the
        ' text there.
        Clipboard.Clear()
        item("Copy").PerformClick()
        Assert.Equal("abc", Clipboard.GetText())
        Assert.Equal("abc", pane.Text)
        Clipboard.Clear()
        item("Cut").PerformClick()
        Assert.Equal("abc", Clipboard.GetText())
        Assert.Equal("", pane.Text)
        item("Undo").PerformClick()
        Assert.Equal("abc", pane.Text)
        ' Caret goes to the end with nothing selected, so Paste appends and the pane reads "abc" +
        ' "abc".
        pane.Select(pane.TextLength, 0)
        item("Paste").PerformClick()
        Assert.Equal("abcabc", pane.Text.TrimEnd())
        ' The other pane keeps "xyz", showing the menu never reached across to it.
        Assert.Equal("xyz", other.Text)
    End Sub

    <Fact>
    Public Sub EditingMenusActOnTheirOwnPanes()
        Using form As New Form1
            form.Show()
            EditingMenuActsOnItsPane(form.RichTextBox1, form.RichTextBox2, form.LanguageToolStripMenuItem)
            ' The Language menu belongs to RichTextBox1 and the Syllabics menu to RichTextBox2.
            EditingMenuActsOnItsPane(form.RichTextBox2, form.RichTextBox1, form.SyllabicsToolStripMenuItem)
        End Using
    End Sub

    <Fact>
    Public Sub StartFormHidesOnAboutUntilTheSplashIsClicked()
        Dim app As New NotePad4.My.MyApplication()
        ' Calling OnCreateMainForm by reflection sets MainForm without starting the application's
        ' message loop.
        GetType(NotePad4.My.MyApplication).GetMethod("OnCreateMainForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(app, Nothing)
        Dim main = CType(app.ApplicationContext.MainForm, Form1)
        main.Show()
        main.RichTextBox1.Text = "kept"
        main.NotePad4ToolStripMenuItem.PerformClick()
        Dim splash = NotePad4.My.MyProject.Forms.SplashScreen1
        Assert.False(main.Visible)
        Assert.True(splash.Visible)
        Assert.Equal("NotePad4", splash.ApplicationTitle.Text)
        Assert.Equal("Version 1.00", splash.Version.Text)
        ' The splash returns to the main form when its layout panel is clicked.
        Raise(splash.MainLayoutPanel, "OnClick", EventArgs.Empty)
        Assert.True(main.Visible)
        Assert.False(splash.Visible)
        ' The text survives, so the main form was hidden and shown again rather than built anew.
        Assert.Equal("kept", main.RichTextBox1.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        Dim form As New Form1
        form.Show()
        ' No Using here: the Exit click itself is expected to leave the form disposed.
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    ' Answers the windows that the next menu click opens, one a tick: the answer goes into the box
    ' that has the focus (the file name, or the font style) and is picked in any list that holds it,
    ' then the window's accept button is clicked. The timer stops once each answer is given.
    Private Shared Function AnswerNextDialogs(ParamArray answers As String()) As Timer
        ' Counts answers given; every tick shares it through the closure, so each tick takes the
        ' next answer.
        Dim given = 0
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' The newest open form is taken to be the window the click
                                   ' opened.
                                   Dim dialog = Application.OpenForms(Application.OpenForms.Count - 1)
                                   dialog.ActiveControl.Text = answers(given)
                                   For Each list In dialog.Controls.OfType(Of ListBox)()
                                       list.Text = answers(given)
                                   Next
                                   given += 1
                                   ' The timer stops before the accept click, so once all answers
                                   ' are used Enabled reads False.
                                   If given = answers.Length Then timer.Stop()
                                   CType(dialog.AcceptButton, Button).PerformClick()
                               End Sub
        timer.Start()
        Return timer
    End Function

    Private Shared Function TextOfRichTextFile(path As String) As String
        Using box As New RichTextBox
            box.LoadFile(path)
            ' TrimEnd drops the trailing line break RichTextBox adds on load.
            Return box.Text.TrimEnd()
        End Using
    End Function

    <Fact>
    Public Sub SaveWritesEachPaneToItsOwnFileAndShowsAFailure()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "notepad4-save.roman")
        ' Removing the old file means a passing test reflects a file written by this run.
        IO.File.Delete(path)
        Using form As New Form1
            form.Show()
            form.RichTextBox1.Text = "inuk"
            form.RichTextBox2.Text = "nuna"
            AnswerNextDialogs(path)
            form.SaveToolStripMenuItem.PerformClick()
            ' The save into /proc is expected to fail; the empty second answer goes to the failure
            ' message and its accept button closes it.
            Dim timer = AnswerNextDialogs("/proc/notepad4.roman", "")
            form.SaveToolStripMenuItem.PerformClick()
            ' Enabled is False only if both answers were used, that is, a second window (the
            ' failure message) appeared.
            Dim messageShown = Not timer.Enabled
            timer.Stop()
            Assert.True(messageShown)
        End Using
        Assert.StartsWith("{\rtf", IO.File.ReadAllText(path))
        Assert.Equal("inuk", TextOfRichTextFile(path))
        ' ChangeExtension turns "notepad4-save.roman" into "notepad4-save.syllabics", the file the
        ' second pane goes to.
        Assert.Equal("nuna", TextOfRichTextFile(IO.Path.ChangeExtension(path, "syllabics")))
    End Sub

    <Fact>
    Public Sub OpenLoadsEachPaneFromItsOwnFile()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "notepad4-open.roman")
        Using source As New RichTextBox With {.Text = "nuna"}
            source.SaveFile(path)
        End Using
        IO.File.WriteAllText(IO.Path.ChangeExtension(path, "syllabics"), "{\rtf1\ansi \u5316?\u5319?}")
        Using form As New Form1
            form.Show()
            AnswerNextDialogs(path)
            ' Only the .roman path is answered; the syllabic file is found through the same
            ' extension change.
            form.OpenToolStripMenuItem.PerformClick()
            Assert.Equal("nuna", form.RichTextBox1.Text)
            Assert.Equal("ᓄᓇ", form.RichTextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FontMenusSetTheSelectionFontOfTheirOwnPanes()
        Using form As New Form1
            form.Show()
            form.RichTextBox1.Text = "inuk"
            form.RichTextBox2.Text = "ᐃᓄᒃ"
            form.RichTextBox1.SelectAll()
            AnswerNextDialogs("Bold")
            form.FontToolStripMenuItem.PerformClick()
            Assert.True(form.RichTextBox1.SelectionFont.Bold)
            ' Bold in one pane leaves the other pane's selection font alone.
            Assert.False(form.RichTextBox2.SelectionFont.Bold)
            form.RichTextBox2.SelectAll()
            AnswerNextDialogs("Bold")
            form.FontToolStripMenuItem1.PerformClick()
            Assert.True(form.RichTextBox2.SelectionFont.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub LongerPatternsComeBeforeThePatternsTheyContain()
        ' Longest spelling wins: "nngii" gives ᙲ, "ngii" gives ᖐ, "nngi" gives ᙱ, and a bare "ng"
        ' its final ᖕ.
        Assert.Equal("ᙲ ᖐ ᙱ ᖕ", ToSyllabics("nngii ngii nngi ng"))
    End Sub

    <Fact>
    Public Sub DoubledQBeforeAVowelIsAPairBothWays()
        Assert.Equal("ᖅᑳ ᖅᑭ", ToSyllabics("qqaa qqi"))
        Assert.Equal("qqaa qqi", ToRoman("ᖅᑳ ᖅᑭ"))
    End Sub

    <Fact>
    Public Sub EOFDAndBFoldIntoIUVTAndP()
        ' e reads as i, o as u, f as v, d as t, b as p: "fe" gives ᕕ, "dii" gives ᑏ, "bee" gives
        ' ᐲ.
        Assert.Equal("ᕕ ᑐ ᐸ ᑏ ᐲ", ToSyllabics("fe do ba dii bee"))
    End Sub

    <Fact>
    Public Sub TitleCaseAndAllCapsBlocksConvertCapitals()
        ' "Ai", "KU" and "AI" convert the same as their lower-case spellings.
        Assert.Equal("ᐁ ᐸ ᑯ ᐁ", ToSyllabics("Ai Pa KU AI"))
        Assert.Equal("ᑮ ᑮ", ToSyllabics("Kii KII"))
    End Sub

    <Fact>
    Public Sub ConsonantWithNoVowelAfterItTakesItsFinalForm()
        ' k ending "inuk" becomes final ᒃ, and t ending "nunavut" becomes ᑦ.
        Assert.Equal("ᐃᓄᒃ ᓄᓇᕗᑦ", ToSyllabics("inuk nunavut"))
    End Sub

    <Fact>
    Public Sub SharedSyllabicTakesTheFirstRomanSpelling()
        ' ᔨ has more than one roman spelling; converting back yields "ji".
        Assert.Equal("piji", ToRoman("ᐱᔨ"))
    End Sub

    <Fact>
    Public Sub EmptyPaneStaysEmpty()
        Assert.Equal("", ToSyllabics(""))
        Assert.Equal("", ToRoman(""))
    End Sub
End Class
