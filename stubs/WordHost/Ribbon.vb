' Stand-in for the VSTO runtime's ribbon types (Microsoft.Office.Tools.Ribbon) and Office's
' RibbonControlSize: only the members the add-in calls. The controls hold their state and raise
' their events; WordWindow puts them on screen.
Imports System.ComponentModel

Namespace Microsoft.Office.Core
    ''' <summary>
    ''' Office's RibbonControlSize also has RibbonControlSizeRegular; this stub has only the large
    ''' size.
    ''' </summary>
    Public Enum RibbonControlSize
        RibbonControlSizeLarge
    End Enum
End Namespace

Namespace Microsoft.Office.Tools.Ribbon
    ''' <summary>
    ''' VSTO's RibbonControlIdType also has Custom; this stub keeps only Office.
    ''' </summary>
    Public Enum RibbonControlIdType
        Office
    End Enum

    Public Enum RibbonBoxStyle
        Horizontal
        Vertical
    End Enum

    Public Class RibbonControlEventArgs
        Inherits EventArgs
    End Class

    Public Class RibbonUIEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub RibbonControlEventHandler(ByVal sender As Object, ByVal e As RibbonControlEventArgs)

    Public Class RibbonFactory
        Public Function CreateRibbonTab() As RibbonTab
            Return New RibbonTab()
        End Function
        Public Function CreateRibbonGroup() As RibbonGroup
            Return New RibbonGroup()
        End Function
        Public Function CreateRibbonBox() As RibbonBox
            Return New RibbonBox()
        End Function
        Public Function CreateRibbonLabel() As RibbonLabel
            Return New RibbonLabel()
        End Function
        Public Function CreateRibbonCheckBox() As RibbonCheckBox
            Return New RibbonCheckBox()
        End Function
        Public Function CreateRibbonButton() As RibbonButton
            Return New RibbonButton()
        End Function
        Public Function CreateRibbonEditBox() As RibbonEditBox
            Return New RibbonEditBox()
        End Function
        Public Function CreateRibbonComboBox() As RibbonComboBox
            Return New RibbonComboBox()
        End Function
        Public Function CreateRibbonGallery() As RibbonGallery
            Return New RibbonGallery()
        End Function
        Public Function CreateRibbonDropDownItem() As RibbonDropDownItem
            Return New RibbonDropDownItem()
        End Function
    End Class

    ''' <summary>A ribbon: its tabs, and the Load event the host raises once it has loaded it.</summary>
    Public Class RibbonBase
        Inherits Component
        Public ReadOnly Property Factory As RibbonFactory
        Public Property Name As String
        Public Property RibbonType As String
        Public ReadOnly Property Tabs As New List(Of RibbonTab)
        Public Event Load(ByVal sender As Object, ByVal e As RibbonUIEventArgs)

        Public Sub New(ByVal factory As RibbonFactory)
            Me.Factory = factory
        End Sub

        Friend Sub OnLoad()
            RaiseEvent Load(Me, New RibbonUIEventArgs())
        End Sub
    End Class

    ''' <summary>The ribbons of an add-in, looked up by their class.</summary>
    Public MustInherit Class RibbonCollectionBase
        Private ReadOnly ribbons As IEnumerable(Of RibbonBase)

        Protected Sub New(ByVal ribbons As IEnumerable(Of RibbonBase))
            Me.ribbons = ribbons
        End Sub

        Protected Function GetRibbon(Of T As RibbonBase)() As T
            Return ribbons.OfType(Of T)().FirstOrDefault()
        End Function
    End Class

    Public MustInherit Class RibbonComponent
        Public Property Name As String
        Public Property Label As String

        ''' <summary>
        ''' SuspendLayout, ResumeLayout and PerformLayout have empty bodies here and do nothing,
        ''' unlike VSTO, where they hold back and then apply layout changes to the component's
        ''' controls.
        ''' </summary>
        Public Sub SuspendLayout()
        End Sub
        Public Sub ResumeLayout(ByVal performLayout As Boolean)
        End Sub
        Public Sub PerformLayout()
        End Sub
    End Class

    Public MustInherit Class RibbonControl
        Inherits RibbonComponent
        Public Property Enabled As Boolean = True
        Public Property Image As Image
        Public Property ShowImage As Boolean
        Public Property ShowLabel As Boolean = True
        Public Property ScreenTip As String
        Public Property ControlSize As Microsoft.Office.Core.RibbonControlSize
    End Class

    Public Class RibbonControlId
        Public Property ControlIdType As RibbonControlIdType
    End Class

    Public Class RibbonTab
        Inherits RibbonComponent
        Public ReadOnly Property ControlId As New RibbonControlId
        Public ReadOnly Property Groups As New List(Of RibbonGroup)
        Friend Sub New()
        End Sub
    End Class

    Public Class RibbonGroup
        Inherits RibbonComponent
        Public ReadOnly Property Items As New List(Of RibbonControl)
        Friend Sub New()
        End Sub
    End Class

    Public Class RibbonBox
        Inherits RibbonControl
        Public Property BoxStyle As RibbonBoxStyle
        Public ReadOnly Property Items As New List(Of RibbonControl)
        Friend Sub New()
        End Sub
    End Class

    Public Class RibbonLabel
        Inherits RibbonControl
        Friend Sub New()
        End Sub
    End Class

    ''' <summary>A control that the user clicks; the host calls OnClick.</summary>
    Public MustInherit Class RibbonClickable
        Inherits RibbonControl
        Public Event Click As RibbonControlEventHandler

        Friend Sub OnClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs())
        End Sub
    End Class

    Public Class RibbonButton
        Inherits RibbonClickable
        Friend Sub New()
        End Sub
    End Class

    Public Class RibbonCheckBox
        Inherits RibbonClickable
        Public Property Checked As Boolean
        Friend Sub New()
        End Sub
    End Class

    Public Class RibbonGallery
        Inherits RibbonClickable
        Public ReadOnly Property Items As New List(Of RibbonDropDownItem)
        Public Property SelectedItem As RibbonDropDownItem
        Friend Sub New()
        End Sub
    End Class

    Public Class RibbonEditBox
        Inherits RibbonControl
        Public Property Text As String
        Friend Sub New()
        End Sub
    End Class

    Public Class RibbonComboBox
        Inherits RibbonEditBox
        Public ReadOnly Property Items As New List(Of RibbonDropDownItem)
        Friend Sub New()
        End Sub
    End Class

    Public Class RibbonDropDownItem
        Public Property Image As Image
        Public Property Label As String
        Public Property Tag As Object
        Friend Sub New()
        End Sub

        ''' <summary>The add-in matches a chosen item by this text.</summary>
        Public Overrides Function ToString() As String
            Return Label
        End Function
    End Class
End Namespace
