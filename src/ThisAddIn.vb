''' <summary>
''' The add-in's start class. The host creates it with its factory, hands it Word's Application and
''' the task panes, and shows the ribbons it creates.
''' </summary>
Public NotInheritable Class ThisAddIn
    Inherits Microsoft.Office.Tools.AddInBase

    Friend Application As Microsoft.Office.Interop.Word.Application
    Friend CustomTaskPanes As Microsoft.Office.Tools.CustomTaskPaneCollection

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Word.Factory)
        Globals.Factory = factory
    End Sub

    Protected Overrides Sub Initialize(ByVal application As Microsoft.Office.Interop.Word.Application, ByVal customTaskPanes As Microsoft.Office.Tools.CustomTaskPaneCollection)
        Me.Application = application
        Me.CustomTaskPanes = customTaskPanes
        Globals.ThisAddIn = Me
    End Sub

    Protected Overrides Function CreateRibbonObjects() As Microsoft.Office.Tools.Ribbon.RibbonBase()
        Dim ribbons As Microsoft.Office.Tools.Ribbon.RibbonBase() = {New myribbon()}
        Globals.Ribbons = New ThisRibbonCollection(ribbons)
        Return ribbons
    End Function
End Class

''' <summary>The add-in's shared objects, as its ribbon, panes and picture effects reach them.</summary>
Friend NotInheritable Class Globals
    Friend Shared ThisAddIn As ThisAddIn
    Friend Shared Factory As Microsoft.Office.Tools.Word.Factory
    Friend Shared Ribbons As ThisRibbonCollection
End Class

Partial Friend NotInheritable Class ThisRibbonCollection
    Inherits Microsoft.Office.Tools.Ribbon.RibbonCollectionBase

    Friend Sub New(ByVal ribbons As IEnumerable(Of Microsoft.Office.Tools.Ribbon.RibbonBase))
        MyBase.New(ribbons)
    End Sub
End Class
