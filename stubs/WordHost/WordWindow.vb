' Stand-in for the Word host program: loads the add-in named on the command line the way Word and
' the VSTO runtime do (creates its start class, takes its ribbons, raises their Load), shows each
' ribbon tab, group and control as WinForms controls above a plain document, and docks the add-in's
' task panes at the right.
Imports System.Reflection
Imports Microsoft.Office.Tools
Imports Microsoft.Office.Tools.Ribbon

Namespace WordHost
    Public Class WordWindow
        Inherits Form

        Friend ReadOnly Document As New TextBox With {.Name = "document", .Multiline = True, .Dock = DockStyle.Top, .Height = 220, .ScrollBars = ScrollBars.Vertical, .HideSelection = False}
        Friend ReadOnly Pictures As New FlowLayoutPanel With {.Name = "pictures", .Dock = DockStyle.Fill, .AutoScroll = True}
        Private ReadOnly tips As New ToolTip

        Public Sub New(ByVal addIn As Assembly)
            Text = "Document - Word"
            Size = New Size(1200, 800)
            Dim body As New Panel With {.Dock = DockStyle.Fill}
            body.Controls.Add(Pictures)
            body.Controls.Add(Document)
            Dim ribbon As New TabControl With {.Dock = DockStyle.Top, .Height = 260}
            Controls.Add(body)
            Controls.Add(ribbon)

            Dim startClass As Type = addIn.GetTypes().First(Function(t) GetType(AddInBase).IsAssignableFrom(t))
            Dim started As AddInBase = Activator.CreateInstance(startClass, New Microsoft.Office.Tools.Word.Factory())
            For Each loaded As RibbonBase In started.Start(New Microsoft.Office.Interop.Word.Application(Document, Pictures), New CustomTaskPaneCollection(body))
                loaded.OnLoad()
                For Each tab As RibbonTab In loaded.Tabs
                    Dim page As New TabPage(tab.Label)
                    Dim groups As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
                    For Each group As RibbonGroup In tab.Groups
                        Dim frame As New GroupBox With {.Text = group.Label, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                        Dim items As New FlowLayoutPanel With {.Location = New Point(3, 18), .AutoSize = True, .WrapContents = False}
                        For Each item As RibbonControl In group.Items
                            items.Controls.Add(View(item))
                        Next
                        frame.Controls.Add(items)
                        groups.Controls.Add(frame)
                    Next
                    page.Controls.Add(groups)
                    ribbon.TabPages.Add(page)
                Next
            Next
        End Sub

        ''' <summary>The WinForms control that shows a ribbon control and hands the user's input to it.</summary>
        Private Function View(ByVal item As RibbonControl) As Control
            Dim shown As Control
            If TypeOf item Is RibbonBox Then
                Dim box As RibbonBox = item
                Dim panel As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .FlowDirection = If(box.BoxStyle = RibbonBoxStyle.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)}
                For Each inner As RibbonControl In box.Items
                    panel.Controls.Add(View(inner))
                Next
                Return panel
            ElseIf TypeOf item Is RibbonCheckBox Then
                Dim check As RibbonCheckBox = item
                Dim shownCheck As New CheckBox With {.Text = item.Label, .Checked = check.Checked, .AutoSize = True}
                ' Any change to the shown check box, including one made in code such as a test
                ' setting Checked, sets the ribbon check box and raises its Click; in Office,
                ' Click is raised only when the user clicks, and setting Checked from code raises
                ' nothing.
                AddHandler shownCheck.CheckedChanged, Sub()
                                                          check.Checked = shownCheck.Checked
                                                          check.OnClick()
                                                      End Sub
                shown = shownCheck
            ElseIf TypeOf item Is RibbonGallery Then
                Dim gallery As RibbonGallery = item
                Dim list As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 130}
                list.Items.AddRange(gallery.Items.Select(Function(i) i.Label).ToArray())
                AddHandler list.SelectedIndexChanged, Sub()
                                                          If list.SelectedIndex < 0 Then Return
                                                          gallery.SelectedItem = gallery.Items(list.SelectedIndex)
                                                          gallery.OnClick()
                                                          list.SelectedIndex = -1
                                                      End Sub
                shown = list
            ElseIf TypeOf item Is RibbonEditBox Then
                ' A combo box is an edit box that also lists its items' labels.
                Dim edit As RibbonEditBox = item
                Dim box As Control = New TextBox
                If TypeOf item Is RibbonComboBox Then
                    Dim list As New ComboBox
                    list.Items.AddRange(DirectCast(item, RibbonComboBox).Items.Select(Function(i) i.Label).ToArray())
                    box = list
                End If
                box.Width = 130
                box.Text = edit.Text
                ' The edit box's Text follows each keystroke and no event reaches the add-in,
                ' whereas Office sets the text and raises TextChanged only when the user commits
                ' the entry.
                AddHandler box.TextChanged, Sub() edit.Text = box.Text
                shown = box
            ElseIf TypeOf item Is RibbonButton Then
                Dim button As RibbonButton = item
                Dim shownButton As New Button With {.Text = item.Label, .AutoSize = True, .TextImageRelation = TextImageRelation.ImageAboveText}
                AddHandler shownButton.Click, Sub() button.OnClick()
                shown = shownButton
            Else
                shown = New Label With {.Text = If(item.ShowLabel, item.Label, ""), .AutoSize = True}
            End If
            shown.Name = item.Name
            shown.Enabled = item.Enabled
            If item.ShowImage AndAlso TypeOf shown Is ButtonBase Then DirectCast(shown, ButtonBase).Image = item.Image
            tips.SetToolTip(shown, item.ScreenTip)
            If TypeOf shown Is CheckBox OrElse TypeOf shown Is Button OrElse TypeOf shown Is Label Then Return shown
            ' An edit box, combo box or gallery shows its label before it.
            Dim row As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
            row.Controls.Add(New Label With {.Text = item.Label, .AutoSize = True, .Anchor = AnchorStyles.Left})
            row.Controls.Add(shown)
            Return row
        End Function

        ''' <summary>Starts the host with the add-in assembly named as the first argument.</summary>
        <STAThread>
        Public Shared Sub Main(ByVal args As String())
            Application.EnableVisualStyles()
            Application.Run(New WordWindow(Assembly.LoadFrom(args(0))))
        End Sub
    End Class
End Namespace
