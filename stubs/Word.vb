' Stand-in for Word's object model (Microsoft.Office.Interop.Word), which can't be had here: only the
' members that the add-in calls. A paragraph is kept as its words, laid out plainly: words wrap whole
' at a fixed number of characters a line (a stand-in for Word's layout, not a renderer).
Namespace Microsoft.Office.Interop.Word
    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
    End Enum

    Public Enum WdInformation
        wdFirstCharacterLineNumber = 10
    End Enum

    Public Class Application
        Public ReadOnly Property ActiveDocument As New Document(Me)
        Public ReadOnly Property Selection As New Selection(Me)

        ''' <summary>Runs a Public Sub of that name in a loaded Visual Basic Module.</summary>
        Public Sub Run(ByVal macroName As String)
            ' Word's Run finds macros in the VBA projects of open documents and templates and
            ' passes arguments; this stub takes none, calling the first parameterless static
            ' method so named in any loaded Visual Basic module.
            For Each assembly In AppDomain.CurrentDomain.GetAssemblies()
                For Each type In assembly.GetTypes()
                    Dim macro = type.GetMethod(macroName, Type.EmptyTypes)
                    If macro IsNot Nothing AndAlso macro.IsStatic AndAlso
                        type.IsDefined(GetType(CompilerServices.StandardModuleAttribute), False) Then
                        macro.Invoke(Nothing, Nothing)
                        Return
                    End If
                Next
            Next
            Throw New MissingMethodException(macroName)
        End Sub
    End Class

    Public Class Document
        Public ReadOnly Property Application As Application
        Friend ReadOnly Paragraphs As New List(Of Paragraph)

        Friend Sub New(ByVal application As Application)
            Me.Application = application
        End Sub
    End Class

    Public Class Selection
        Private ReadOnly application As Application

        Friend Sub New(ByVal application As Application)
            Me.application = application
        End Sub

        Public ReadOnly Property Paragraphs As List(Of Paragraph)
            Get
                Return application.ActiveDocument.Paragraphs.Where(Function(p) p.Selected).ToList()
            End Get
        End Property
    End Class

    Public Class Paragraph
        Friend Const CharactersPerLine = 40
        Friend ReadOnly Document As Document
        Friend Selected As Boolean = True
        Public Property Alignment As WdParagraphAlignment
        Public Property LeftIndent As Single
        Public Property FirstLineIndent As Single
        Public ReadOnly Property Range As Range

        Friend Sub New(ByVal document As Document, ByVal words As IEnumerable(Of String))
            Me.Document = document
            Range = New Range(Me, Nothing)
            For Each wordText In words
                Range.Words.Add(New Range(Me, wordText))
            Next
        End Sub

        ''' <summary>
        ''' Word's Reset returns a paragraph to its style's formatting; this stub always sets left
        ''' alignment and zero indents.
        ''' </summary>
        Public Sub Reset()
            Alignment = WdParagraphAlignment.wdAlignParagraphLeft
            LeftIndent = 0
            FirstLineIndent = 0
        End Sub

        Public Function [Next]() As Paragraph
            Return Document.Paragraphs.ElementAtOrDefault(Document.Paragraphs.IndexOf(Me) + 1)
        End Function
    End Class

    ''' <summary>A paragraph's range, or one word of it.</summary>
    Public Class Range
        Friend Paragraph As Paragraph
        Public Property Text As String
        Public Property Bold As Boolean
        Public ReadOnly Property Words As New Words

        Friend Sub New(ByVal paragraph As Paragraph, ByVal text As String)
            Me.Paragraph = paragraph
            Me.Text = text
        End Sub

        ''' <summary>
        ''' Ignores type and counts lines from 1 within the paragraph, whereas Word counts
        ''' wdFirstCharacterLineNumber from the top of the page.
        ''' </summary>
        Public Function Information(ByVal type As WdInformation) As Integer
            Dim line = 1, width = 0
            For Each other In Paragraph.Range.Words
                If width > 0 AndAlso width + other.Text.Length > Paragraph.CharactersPerLine Then
                    line += 1
                    width = 0
                End If
                If other Is Me Then Return line
                width += other.Text.Length + 1
            Next
            Return line
        End Function

        ''' <summary>Splits the paragraph before this word; both parts keep its formatting and selection.</summary>
        Public Sub InsertParagraphBefore()
            Dim first = Paragraph, words = first.Range.Words
            Dim part As New Word.Paragraph(first.Document, {}) With {.Selected = first.Selected,
                .Alignment = first.Alignment, .LeftIndent = first.LeftIndent, .FirstLineIndent = first.FirstLineIndent}
            For Each moved In words.Skip(words.IndexOf(Me)).ToList()
                words.Remove(moved)
                moved.Paragraph = part
                part.Range.Words.Add(moved)
            Next
            first.Document.Paragraphs.Insert(first.Document.Paragraphs.IndexOf(first) + 1, part)
        End Sub
    End Class

    ''' <summary>Counted from 1, as in Word.</summary>
    Public Class Words
        Inherits List(Of Range)

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As Range
            Get
                Return MyBase.Item(index - 1)
            End Get
        End Property
    End Class
End Namespace
