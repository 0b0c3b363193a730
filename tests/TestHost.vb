Imports System.Reflection
Imports WordHost

''' <summary>Starts the add-in in the stand-in host as a user would, and answers its dialogs.</summary>
Friend Module TestHost
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly answered As New List(Of Form)

    Friend Function StartWord() As WordWindow
        answers.Clear()
        Dim window As New WordWindow(GetType(mirezo.ThisAddIn).Assembly)
        window.Show()
        Application.DoEvents()
        Return window
    End Function

    Friend Function Find(Of T As Control)(ByVal window As Control, ByVal name As String) As T
        Return window.Controls.Find(name, True).OfType(Of T)().Single()
    End Function

    ''' <summary>Hands each modal dialog that opens to the next answer, in the order they were given.</summary>
    Friend Sub WhenDialogShows(ByVal answer As Action(Of Form))
        answers.Enqueue(answer)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso Not answered.Contains(f))
                                   If dialog Is Nothing OrElse answers.Peek() IsNot answer Then Return
                                   timer.Dispose()
                                   answers.Dequeue()
                                   answered.Add(dialog)
                                   answer(dialog)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Types the files into the open dialog's File name box, as "a" "b", then clicks Open.</summary>
    Friend Sub ChooseFiles(ByVal ParamArray files As String())
        WhenDialogShows(Sub(dialog)
                            dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = String.Join(" ", files.Select(Function(f) """" & f & """"))
                            dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                        End Sub)
    End Sub

    ''' <summary>Closes the next message box; the function gives back its text.</summary>
    Friend Function NextMessage() As Func(Of String)
        Dim text As String = Nothing
        WhenDialogShows(Sub(box)
                            text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                            box.Close()
                        End Sub)
        Return Function() text
    End Function

    Friend Function SolidFile(ByVal colour As Color) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "mirezo-test-" & colour.Name & ".png")
        FunctionsTests.Solid(colour, 300, 200).Save(path, Imaging.ImageFormat.Png)
        Return path
    End Function

    Friend Sub Choose(ByVal window As WordWindow, ByVal gallery As String, ByVal item As String)
        Dim list As ComboBox = Find(Of ComboBox)(window, gallery)
        list.SelectedIndex = list.Items.IndexOf(item)
    End Sub
End Module
