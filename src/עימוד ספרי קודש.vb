''' <summary>
''' The macros of the template "עימוד ספרי קודש.dotm", which the ribbon's buttons run by name. Each
''' works on the paragraphs of the current selection.
''' </summary>
Public Module עימוד_ספרי_קודש
    Private Const כניסה As Single = 18

    Public Sub נקה_כל_עיצובי_פיסקה()
        For Each פסקה As Word.Paragraph In Globals.ThisAddIn.Application.Selection.Paragraphs
            פסקה.Reset()
        Next
    End Sub

    Public Sub כניסה_בשורה_שניה()
        For Each פסקה As Word.Paragraph In Globals.ThisAddIn.Application.Selection.Paragraphs
            פסקה.LeftIndent = כניסה
            פסקה.FirstLineIndent = -כניסה
        Next
    End Sub

    ''' <summary>
    ''' Splits each paragraph before the first word of its last line and centres that line; a
    ''' paragraph of one line is centred whole.
    ''' </summary>
    Public Sub שורה_אחרונה_באמצע()
        For Each פסקה As Word.Paragraph In Globals.ThisAddIn.Application.Selection.Paragraphs
            Dim שורה = 0, שורות = 0
            Dim ראשונה_בשורה As Word.Range = Nothing
            For Each מילה As Word.Range In פסקה.Range.Words
                If מילה.Information(Word.WdInformation.wdFirstCharacterLineNumber) <> שורה Then
                    שורה = מילה.Information(Word.WdInformation.wdFirstCharacterLineNumber)
                    שורות += 1
                    ראשונה_בשורה = מילה
                End If
            Next
            If שורות > 1 Then
                ראשונה_בשורה.InsertParagraphBefore()
                פסקה.Next().Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
            Else
                פסקה.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
            End If
        Next
    End Sub

    Public Sub הדגש_מילה_ראשונה()
        For Each פסקה As Word.Paragraph In Globals.ThisAddIn.Application.Selection.Paragraphs
            פסקה.Range.Words(1).Bold = True
        Next
    End Sub

    ''' <summary>Niqqud and te'amim; maqaf, paseq and sof pasuq stay.</summary>
    Public Sub מחק_ניקוד_וטעמים()
        מחק_תווים("[\u0591-\u05BD\u05BF\u05C1\u05C2\u05C4\u05C5\u05C7]")
    End Sub

    Public Sub מחק_טעמים_בלבד()
        מחק_תווים("[\u0591-\u05AF]")
    End Sub

    Private Sub מחק_תווים(ByVal תווים As String)
        For Each פסקה As Word.Paragraph In Globals.ThisAddIn.Application.Selection.Paragraphs
            For Each מילה As Word.Range In פסקה.Range.Words
                מילה.Text = Text.RegularExpressions.Regex.Replace(מילה.Text, תווים, "")
            Next
        Next
    End Sub
End Module
