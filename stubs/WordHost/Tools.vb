' Stand-in for the VSTO runtime (Microsoft.Office.Tools): the add-in's base class that the host
' starts, its factory, and the custom task panes. Only the members the add-in and WordWindow call.
Imports Microsoft.Office.Tools.Ribbon

Namespace Microsoft.Office.Tools
    ''' <summary>The host creates the add-in, hands it Word and the task panes, then shows its ribbons.</summary>
    Public MustInherit Class AddInBase
        Protected MustOverride Sub Initialize(ByVal application As Microsoft.Office.Interop.Word.Application, ByVal customTaskPanes As CustomTaskPaneCollection)
        Protected MustOverride Function CreateRibbonObjects() As RibbonBase()

        Friend Function Start(ByVal application As Microsoft.Office.Interop.Word.Application, ByVal customTaskPanes As CustomTaskPaneCollection) As RibbonBase()
            Initialize(application, customTaskPanes)
            Return CreateRibbonObjects()
        End Function
    End Class

    ''' <summary>The panes dock at the right of the host's window.</summary>
    Public Class CustomTaskPaneCollection
        Private ReadOnly dock As Control

        Friend Sub New(ByVal dock As Control)
            Me.dock = dock
        End Sub

        Public Function Add(ByVal control As UserControl, ByVal title As String) As CustomTaskPane
            Dim pane As New CustomTaskPane(control, title)
            dock.Controls.Add(pane.Frame)
            Return pane
        End Function
    End Class

    Public Class CustomTaskPane
        Friend ReadOnly Frame As New Panel With {.Dock = DockStyle.Right, .Visible = False, .BorderStyle = BorderStyle.FixedSingle}

        Friend Sub New(ByVal control As UserControl, ByVal title As String)
            control.Dock = DockStyle.Fill
            Frame.Controls.Add(control)
            Frame.Controls.Add(New Label With {.Text = title, .Dock = DockStyle.Top, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)})
        End Sub

        Public Property Width As Integer
            Get
                Return Frame.Width
            End Get
            Set(ByVal value As Integer)
                Frame.Width = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Frame.Visible
            End Get
            Set(ByVal value As Boolean)
                Frame.Visible = value
            End Set
        End Property
    End Class
End Namespace

Namespace Microsoft.Office.Tools.Word
    ''' <summary>Handed to the add-in's start class; its ribbons are built from this factory.</summary>
    Public Class Factory
        Private ReadOnly ribbonFactory As New RibbonFactory

        Public Function GetRibbonFactory() As RibbonFactory
            Return ribbonFactory
        End Function
    End Class
End Namespace
