''' <summary>
''' About dialog: on load, its label shows a title over the application's version; the OK button
''' closes it.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "עיצוב ועימוד ספרי קודש" & vbCrLf & "גרסה " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub אישור_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles אישור.Click
        Me.Close()
    End Sub
End Class
