<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.אישור = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        '
        'אישור
        '
        Me.אישור.Location = New System.Drawing.Point(12, 64)
        Me.אישור.Name = "אישור"
        Me.אישור.Text = "אישור"
        '
        'Form2
        '
        Me.ClientSize = New System.Drawing.Size(260, 100)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.אישור)
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Text = "אודות"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents אישור As System.Windows.Forms.Button
End Class
