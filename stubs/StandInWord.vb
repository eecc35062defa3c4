' Stand-in for Word, the program: it opens a text file (a paragraph a line, all selected), loads the
' add-in as Word does and shows its ribbon, presses the button named, and prints the document.
Public Class StandInWord
    ''' <summary>The add-in's assembly, as Word finds it registered.</summary>
    Private Const AddIn = "part"
    Public ReadOnly Application As New Application
    Private ReadOnly ribbons As RibbonBase()

    ''' <param name="selected">How many paragraphs, from the first, are selected.</param>
    Public Sub New(ByVal lines As String(), Optional ByVal selected As Integer = Integer.MaxValue)
        Dim document = Application.ActiveDocument
        For Each line In lines
            document.Paragraphs.Add(New Paragraph(document, line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)) With
                {.Selected = document.Paragraphs.Count < selected})
        Next
        Dim thisAddIn As Object = Activator.CreateInstance(Reflection.Assembly.Load(AddIn).GetTypes().
            Single(Function(type) type.Name = "ThisAddIn"), New Microsoft.Office.Tools.Word.ApplicationFactory, Application)
        ribbons = thisAddIn.CreateRibbonObjects()
        For Each shown In ribbons
            shown.RaiseLoad()
        Next
    End Sub

    ''' <summary>The ribbon as a user sees it: each tab, its groups and their buttons' labels.</summary>
    Public Function Ribbon() As String
        Dim text As New Text.StringBuilder
        For Each ribbonTab In ribbons.SelectMany(Function(r) r.Tabs)
            text.AppendLine(ribbonTab.Label)
            For Each group In ribbonTab.Groups
                text.AppendLine("  " & group.Label & ": " & String.Join(" | ", group.Items.Select(Function(b) b.Label.Trim())))
            Next
        Next
        Return text.ToString()
    End Function

    Public Sub Press(ByVal labelOrName As String)
        ribbons.SelectMany(Function(r) r.Tabs).SelectMany(Function(t) t.Groups).SelectMany(Function(g) g.Items).
            OfType(Of RibbonButton)().First(Function(b) b.Label.Trim() = labelOrName OrElse b.Name = labelOrName).Press()
    End Sub

    ''' <summary>Each paragraph's alignment and indents, then its words, bold ones between asterisks.</summary>
    Public Function Document() As String
        Dim text As New Text.StringBuilder
        For Each paragraph In Application.ActiveDocument.Paragraphs
            text.AppendLine(paragraph.Alignment.ToString() & " " & paragraph.LeftIndent & " " & paragraph.FirstLineIndent & ": " &
                String.Join(" ", paragraph.Range.Words.Select(Function(w) If(w.Bold, "*" & w.Text & "*", w.Text))))
        Next
        Return text.ToString()
    End Function

    ''' <summary>StandInWord.exe document.txt [the label or name of a button to press]</summary>
    Public Shared Sub Main(ByVal args As String())
        Console.OutputEncoding = New Text.UTF8Encoding(False)
        Dim word As New StandInWord(IO.File.ReadAllLines(args(0)))
        If args.Length > 1 Then word.Press(args(1)) Else Console.Write(word.Ribbon())
        Console.Write(word.Document())
    End Sub
End Class
