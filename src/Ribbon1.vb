' Ribbon buttons in Word that each take the active document and hand the work to one or more
' macros by name through Application.Run, so the formatting itself is done by macros loaded into
' Word rather than by this class. Handlers that chain macros run them one after another, each
' acting on the text the previous one left. One button opens a separate dialog form instead.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Word

Public Class Ribbon1
    ''' <summary>
    ''' Set again on every click from ActiveDocument, so it only points at the document the most
    ''' recent button acted on; the handlers use it just to reach its Application.
    ''' </summary>
    Private מסמך As Word.Document

    Private Sub Ribbon1_Load(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonUIEventArgs) Handles MyBase.Load
        If My.Computer.FileSystem.FileExists _
        ("C:\Users\user\AppData\Roaming\Microsoft\Word\STARTUP\עימוד ספרי קודש.dotm") = True Then Exit Sub

    End Sub

    Private Sub נקה_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles נקה.Click
        מסמך = Globals.ThisAddIn.Application.ActiveDocument
        With מסמך
            .Application.Run("נקה_כל_עיצובי_פיסקה")
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button2.Click
        מסמך = Globals.ThisAddIn.Application.ActiveDocument
        With מסמך
            .Application.Run("כניסה_בשורה_שניה")
        End With

    End Sub

    ''' <summary>
    ''' Wired to two buttons; the second-line macro runs before the last-line one, so the second
    ''' works on the first's result.
    ''' </summary>
    Private Sub שניה_ואחרונה_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles שניה_ואחרונה.Click, Button3.Click
        מסמך = Globals.ThisAddIn.Application.ActiveDocument
        With מסמך
            .Application.Run("כניסה_בשורה_שניה")
            .Application.Run("שורה_אחרונה_באמצע")
        End With
    End Sub

    Private Sub הכל_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles הכל.Click, Button1.Click
        מסמך = Globals.ThisAddIn.Application.ActiveDocument
        With מסמך
            .Application.Run("הדגש_מילה_ראשונה")
            .Application.Run("כניסה_בשורה_שניה")
            .Application.Run("שורה_אחרונה_באמצע")
        End With


    End Sub

    ''' <summary>
    ''' Same sequence as the handler above, minus its final macro.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button4.Click
        מסמך = Globals.ThisAddIn.Application.ActiveDocument
        With מסמך
            .Application.Run("הדגש_מילה_ראשונה")
            .Application.Run("כניסה_בשורה_שניה")
        End With

    End Sub

    Private Sub הסר_ניקוד_וטעמים_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles הסר_ניקוד_וטעמים.Click
        מסמך = Globals.ThisAddIn.Application.ActiveDocument
        With מסמך
            .Application.Run("מחק_ניקוד_וטעמים")
        End With
    End Sub

    Private Sub הסר_טעמים_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles הסר_טעמים.Click
        מסמך = Globals.ThisAddIn.Application.ActiveDocument
        With מסמך
            .Application.Run("מחק_טעמים_בלבד")
        End With

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button5.Click
        Dim frmDialog As New Form2
        ' ShowDialog blocks until the form closes but does not dispose a modal form, hence the
        ' explicit Dispose afterwards.
        frmDialog.ShowDialog()
        frmDialog.Dispose()

    End Sub
End Class
