Partial Class Ribbon1
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New(Globals.Factory.GetRibbonFactory())

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ribbon1))
        Me.Tab1 = Me.Factory.CreateRibbonTab
        Me.Group1 = Me.Factory.CreateRibbonGroup
        Me.נקה = Me.Factory.CreateRibbonButton
        Me.Button2 = Me.Factory.CreateRibbonButton
        Me.Button4 = Me.Factory.CreateRibbonButton
        Me.שניה_ואחרונה = Me.Factory.CreateRibbonButton
        Me.הכל = Me.Factory.CreateRibbonButton
        Me.Group2 = Me.Factory.CreateRibbonGroup
        Me.הסר_ניקוד_וטעמים = Me.Factory.CreateRibbonButton
        Me.הסר_טעמים = Me.Factory.CreateRibbonButton
        Me.Button3 = Me.Factory.CreateRibbonButton
        Me.Button1 = Me.Factory.CreateRibbonButton
        Me.Group3 = Me.Factory.CreateRibbonGroup
        Me.Button5 = Me.Factory.CreateRibbonButton
        Me.Tab1.SuspendLayout()
        Me.Group1.SuspendLayout()
        Me.Group2.SuspendLayout()
        Me.Group3.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.ControlId.ControlIdType = Microsoft.Office.Tools.Ribbon.RibbonControlIdType.Office
        Me.Tab1.Groups.Add(Me.Group1)
        Me.Tab1.Groups.Add(Me.Group2)
        Me.Tab1.Groups.Add(Me.Group3)
        Me.Tab1.Label = "עיצוב ספרי קודש"
        Me.Tab1.Name = "Tab1"
        '
        'Group1
        '
        Me.Group1.Items.Add(Me.נקה)
        Me.Group1.Items.Add(Me.Button2)
        Me.Group1.Items.Add(Me.Button4)
        Me.Group1.Items.Add(Me.שניה_ואחרונה)
        Me.Group1.Items.Add(Me.הכל)
        Me.Group1.Label = "עיצוב כניסות ומירכוז"
        Me.Group1.Name = "Group1"
        '
        'נקה
        '
        Me.נקה.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.נקה.Image = CType(resources.GetObject("נקה.Image"), System.Drawing.Image)
        Me.נקה.Label = "שחזר עיצוב"
        Me.נקה.Name = "נקה"
        Me.נקה.ShowImage = True
        Me.נקה.SuperTip = "משחזר עיצוב פיסקה לברירת מחדל"
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Label = "שורה שניה"
        Me.Button2.Name = "Button2"
        Me.Button2.ShowImage = True
        Me.Button2.ShowLabel = False
        Me.Button2.SuperTip = "כניסת בשורה שניה"
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Label = "הדגשה "
        Me.Button4.Name = "Button4"
        Me.Button4.ShowImage = True
        Me.Button4.ShowLabel = False
        Me.Button4.SuperTip = "הדגשת מילה ראשונה וכניסה בשורה שניה"
        '
        'שניה_ואחרונה
        '
        Me.שניה_ואחרונה.Image = CType(resources.GetObject("שניה_ואחרונה.Image"), System.Drawing.Image)
        Me.שניה_ואחרונה.Label = "שניה ואחרונה"
        Me.שניה_ואחרונה.Name = "שניה_ואחרונה"
        Me.שניה_ואחרונה.ShowImage = True
        Me.שניה_ואחרונה.ShowLabel = False
        Me.שניה_ואחרונה.SuperTip = "כניסה בשורה שניה ומירכוז שורה אחרונה"
        '
        'הכל
        '
        Me.הכל.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.הכל.Image = CType(resources.GetObject("הכל.Image"), System.Drawing.Image)
        Me.הכל.Label = "הכל"
        Me.הכל.Name = "הכל"
        Me.הכל.ShowImage = True
        Me.הכל.SuperTip = "הדגשת מילה ראשונה, כניסה בשורה שניה ושורה אחרונה במרכז"
        '
        'Group2
        '
        Me.Group2.Items.Add(Me.הסר_ניקוד_וטעמים)
        Me.Group2.Items.Add(Me.הסר_טעמים)
        Me.Group2.Label = "הסרת ניקוד וטעמים"
        Me.Group2.Name = "Group2"
        '
        'הסר_ניקוד_וטעמים
        '
        Me.הסר_ניקוד_וטעמים.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.הסר_ניקוד_וטעמים.Image = CType(resources.GetObject("הסר_ניקוד_וטעמים.Image"), System.Drawing.Image)
        Me.הסר_ניקוד_וטעמים.Label = "הסר הכל"
        Me.הסר_ניקוד_וטעמים.Name = "הסר_ניקוד_וטעמים"
        Me.הסר_ניקוד_וטעמים.ShowImage = True
        Me.הסר_ניקוד_וטעמים.SuperTip = "הסר ניקוד וטעמים מהטקסט הנבחר"
        '
        'הסר_טעמים
        '
        Me.הסר_טעמים.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.הסר_טעמים.Image = CType(resources.GetObject("הסר_טעמים.Image"), System.Drawing.Image)
        Me.הסר_טעמים.Label = "טעמים בלבד"
        Me.הסר_טעמים.Name = "הסר_טעמים"
        Me.הסר_טעמים.ShowImage = True
        Me.הסר_טעמים.SuperTip = "הסר טעמים בלבד מהטקסט הנבחר"
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Label = "שניה ואחרונה"
        Me.Button3.Name = "Button3"
        Me.Button3.ShowImage = True
        Me.Button3.ShowLabel = False
        Me.Button3.SuperTip = "כניסה בשורה שניה ומירכוז שורה אחרונה"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Label = "Button1"
        Me.Button1.Name = "Button1"
        Me.Button1.ShowImage = True
        Me.Button1.ShowLabel = False
        Me.Button1.SuperTip = "הדגשת מילה ראשונה, כניסה בשורה שניה ושורה אחרונה במרכז"
        '
        'Group3
        '
        Me.Group3.Items.Add(Me.Button5)
        Me.Group3.Label = "אודות"
        Me.Group3.Name = "Group3"
        '
        'Button5
        '
        Me.Button5.Label = "אודות..."
        Me.Button5.Name = "Button5"
        '
        'Ribbon1
        '
        Me.Name = "Ribbon1"
        Me.RibbonType = "Microsoft.Word.Document"
        Me.Tabs.Add(Me.Tab1)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.Group1.ResumeLayout(False)
        Me.Group1.PerformLayout()
        Me.Group2.ResumeLayout(False)
        Me.Group2.PerformLayout()
        Me.Group3.ResumeLayout(False)
        Me.Group3.PerformLayout()

    End Sub

    Friend WithEvents Tab1 As Microsoft.Office.Tools.Ribbon.RibbonTab
    Friend WithEvents Group1 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents נקה As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button2 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents שניה_ואחרונה As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button4 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button3 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents הכל As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button1 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Group2 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents הסר_ניקוד_וטעמים As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents הסר_טעמים As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Group3 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Button5 As Microsoft.Office.Tools.Ribbon.RibbonButton
End Class

Partial Class ThisRibbonCollection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Friend ReadOnly Property Ribbon1() As עיצוב_ועימוד_ספרי_קודש.Ribbon1
        Get
            Return Me.GetRibbon(Of עיצוב_ועימוד_ספרי_קודש.Ribbon1)()
        End Get
    End Property
End Class
