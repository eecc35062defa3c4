''' <summary>
''' The class Word loads: it keeps Word's Application and the factory that Word hands it, and creates
''' the ribbon.
''' </summary>
Public Class ThisAddIn
    Friend Application As Word.Application

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Word.ApplicationFactory, ByVal application As Word.Application)
        Globals.Factory = factory
        Globals.ThisAddIn = Me
        Me.Application = application
    End Sub

    Public Function CreateRibbonObjects() As Microsoft.Office.Tools.Ribbon.RibbonBase()
        Globals.Ribbons = New ThisRibbonCollection(Globals.Factory.GetRibbonFactory())
        Return {New Ribbon1}
    End Function
End Class

Friend NotInheritable Class Globals
    Friend Shared ThisAddIn As ThisAddIn
    Friend Shared Factory As Microsoft.Office.Tools.Word.ApplicationFactory
    Friend Shared Ribbons As ThisRibbonCollection
End Class

Partial Class ThisRibbonCollection
    Inherits Microsoft.Office.Tools.Ribbon.RibbonCollectionBase

    Friend Sub New(ByVal factory As Microsoft.Office.Tools.Ribbon.RibbonFactory)
        MyBase.New(factory)
    End Sub
End Class
