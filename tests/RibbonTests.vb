Public Class RibbonTests
    ''' <summary>
    ''' Read once for all tests; sample.txt must be in the working directory, and each line becomes
    ''' one paragraph, two here.
    ''' </summary>
    Private Shared ReadOnly Sample As String() = IO.File.ReadAllLines("sample.txt")
    ''' <summary>
    ''' The prefix Document prints for a left-aligned paragraph with left indent 18 and first line
    ''' pulled back 18; HangingCentred is the same paragraph centred.
    ''' </summary>
    Private Const Hanging = "wdAlignParagraphLeft 18 -18"
    Private Const HangingCentred = "wdAlignParagraphCenter 18 -18"

    ''' <summary>Presses the buttons in turn in the stand-in Word, with the first paragraphs selected.</summary>
    Private Shared Function Press(ByVal lines As String(), ByVal selected As Integer, ByVal ParamArray buttons As String()) As String()
        ' Selection is counted from the first paragraph; 9 is more than the two sample lines, so
        ' every paragraph is selected, and paragraphs split off later inherit the flag.
        Dim word As New StandInWord(lines, selected)
        For Each button In buttons
            word.Press(button)
        Next
        ' Dropping empty entries removes the one after the final newline, leaving one element per
        ' paragraph.
        Return word.Document().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Shared Function Formats(ByVal paragraphs As String()) As String()
        Return paragraphs.Select(Function(p) p.Split(":"c)(0)).ToArray()
    End Function

    <Fact>
    Public Sub The_add_in_loads_and_shows_its_tab_groups_and_buttons()
        Assert.Equal("עיצוב ספרי קודש|  עיצוב כניסות ומירכוז: שחזר עיצוב | שורה שניה | הדגשה | שניה ואחרונה | הכל|" &
                     "  הסרת ניקוד וטעמים: הסר הכל | טעמים בלבד|  אודות: אודות...|", New StandInWord(Sample).Ribbon().Replace(Environment.NewLine, "|"))
    End Sub

    <Fact>
    Public Sub נקה_resets_alignment_and_indents()
        ' שניה ואחרונה runs first so the reset has centring and indents to undo, including on the
        ' paragraphs it split off.
        Assert.All(Press(Sample, 9, "שניה ואחרונה", "נקה"), Sub(p) Assert.StartsWith("wdAlignParagraphLeft 0 0: ", p))
    End Sub

    <Fact>
    Public Sub Button2_indents_from_the_second_line()
        Assert.Equal({Hanging, Hanging}, Formats(Press(Sample, 9, "Button2")))
    End Sub

    <Fact>
    Public Sub Button4_bolds_the_first_word_and_indents()
        ' The pattern is the hanging prefix, then one bold word with no space or asterisk, then
        ' plain words only.
        Assert.All(Press(Sample, 9, "Button4"), Sub(p) Assert.Matches("^" & Hanging & ": \*[^ *]+\* [^*]+$", p))
    End Sub

    <Fact>
    Public Sub שניה_ואחרונה_indents_and_centres_the_last_line()
        Dim doc = Press(Sample, 9, "שניה_ואחרונה")
        ' Each of the two sample paragraphs becomes two: the body keeps the hanging indent, and
        ' the split-off last line copies those indents and is also centred.
        Assert.Equal({Hanging, HangingCentred, Hanging, HangingCentred}, Formats(doc))
        ' Joining paragraph 0 with the words of paragraph 1 must give the first sample line back,
        ' so the split neither loses nor reorders a word.
        Assert.Equal(Hanging & ": " & Sample(0), doc(0) & " " & doc(1).Split({": "}, StringSplitOptions.None)(1))
        Assert.Equal(HangingCentred & ": הַמָּֽיִם׃", doc(3))
    End Sub

    <Fact>
    Public Sub הכל_bolds_before_it_centres_so_the_line_split_off_is_not_bold()
        Dim doc = Press(Sample, 9, "הכל")
        Assert.Equal({Hanging, HangingCentred, Hanging, HangingCentred}, Formats(doc))
        ' Only the bodies contain an asterisk, because the first word was bolded while still in
        ' them and each split-off line starts with a later, plain word.
        Assert.Equal({True, False, True, False}, doc.Select(Function(p) p.Contains("*")))
    End Sub

    <Fact>
    Public Sub הסר_ניקוד_וטעמים_keeps_letters_maqaf_and_sof_pasuq()
        Assert.Equal("wdAlignParagraphLeft 0 0: והארץ היתה תהו ובהו וחשך על־פני תהום ורוח אלהים מרחפת על־פני המים׃", Press(Sample, 9, "הסר_ניקוד_וטעמים")(1))
    End Sub

    <Fact>
    Public Sub הסר_טעמים_keeps_the_niqqud()
        Assert.Equal("wdAlignParagraphLeft 0 0: בְּרֵאשִׁית בָּרָא אֱלֹהִים אֵת הַשָּׁמַיִם וְאֵת הָאָֽרֶץ׃", Press(Sample, 9, "הסר_טעמים")(0))
    End Sub

    <Fact>
    Public Sub A_paragraph_outside_the_selection_stays_and_one_line_is_centred_whole()
        ' With one paragraph selected, the second is printed unchanged with default formatting; it
        ' is Last because the first paragraph's split part is inserted directly after the first.
        Assert.Equal("wdAlignParagraphLeft 0 0: " & Sample(1), Press(Sample, 1, "הכל").Last())
        Dim oneLine = Sample(0).Split(" "c)(0)
        ' A single word fits on one layout line, so no split happens and that paragraph is centred
        ' whole.
        Assert.Equal({HangingCentred & ": " & oneLine}, Press({oneLine}, 9, "שניה ואחרונה"))
    End Sub

    <Fact>
    Public Sub Button5_shows_the_About_dialog_modally_until_OK_closes_it()
        Dim modal = False, text = ""
        ' A Windows Forms timer ticks on the UI thread, so it fires inside the message loop of the
        ' modal dialog in which Press is expected to block.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Dim about = Application.OpenForms.OfType(Of Form2)().Single()
                                   modal = about.Modal
                                   text = about.Controls(0).Text
                                   ' Controls 0 and 1 are taken as the label and the OK button by
                                   ' their order in the form; the click closes the form, which
                                   ' lets Press return.
                                   CType(about.Controls(1), Button).PerformClick()
                               End Sub
        timer.Start()
        Call New StandInWord(Sample).Press("Button5")
        Assert.True(modal)
        Assert.StartsWith("עיצוב ועימוד ספרי קודש", text)
    End Sub
End Class
