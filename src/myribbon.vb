' Ribbon handlers for an Office add-in: a web search, a translation pane, a saved choice between
' searching in the browser or in a pane, and two picture tools that put their result at the
' current selection. Search and translation build a new user control on every click, fill it from
' ribbon text boxes or the selection, and show it in a new custom task pane. The collage handler
' loads several image files and can round their corners first. It passes them to a functions
' method chosen by the gallery label, then inserts the PNG it saved to a temporary file. The frame
' handler pairs one chosen image with a frame picture from the resources and hands both to
' FramedIt.
Partial Public Class myribbon
    ''' <summary>
    ''' opn and effects are shared by the collage and frame handlers. The dialog keeps its last
    ''' settings, so each handler sets Filter, Multiselect and Title itself before showing it.
    ''' </summary>
    Dim effects As New functions
    Dim opn As New OpenFileDialog
    ''' <summary>
    ''' Builds a custom search engine address from txtsearch and then, depending on externalbox,
    ''' either opens it in the default browser or loads it into a new Web Search task pane. Under On
    ''' Error Resume Next any failing step is skipped silently, so a failure shows nothing to the
    ''' user.
    ''' </summary>
    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles btnsearch.Click
        On Error Resume Next
        ' If(...,"") turns a Nothing text into an empty string before escaping. EscapeDataString
        ' percent-encodes spaces, ampersands and other reserved characters so the text cannot
        ' split the query string; for example "a&b c" becomes "a%26b%20c".
        Dim query As String = Uri.EscapeDataString(If(txtsearch.Text, ""))
        If externalbox.Checked Then
            ' Process.Start with an http address hands it to the system's default browser. The
            ' escaped query appears twice, in the q parameter and in the gsc.q fragment, and the
            ' in-pane branch builds the identical address, so a change to the query format must be
            ' made in all four places.
            System.Diagnostics.Process.Start("http://www.google.com/cse?cx=YOUR_CSE_ID&ie=UTF-8&q=" & query & "&sa=Rechercher#gsc.tab=0&gsc.q=" & query & "&gsc.page=1")
        Else
            ' A new google control is created on every click, and nothing here reuses or removes
            ' an earlier pane, so repeated searches keep adding Web Search panes.
            Dim mygoogle As New google
            ' The pane's search box gets the raw, unescaped text, while the address below carries
            ' the escaped form.
            mygoogle.searchtxt.Text = txtsearch.Text
            mygoogle.mygoogle.Navigate("http://www.google.com/cse?cx=YOUR_CSE_ID&ie=UTF-8&q=" & query & "&sa=Rechercher#gsc.tab=0&gsc.q=" & query & "&gsc.page=1")
            Dim p As Microsoft.Office.Tools.CustomTaskPane
            ' Custom task panes start hidden, so the width is applied first and Visible is set
            ' last, which makes the pane appear at 630 pixels.
            p = Globals.ThisAddIn.CustomTaskPanes.Add(mygoogle, "Web Search")
            p.Width = 630
            p.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Serves both translate buttons. The button name decides whether the source text comes from
    ''' traducTxt or from the document selection. A new translation control is filled, its translate
    ''' button is clicked in code, and the control is then shown in a new Translation pane.
    ''' </summary>
    Private Sub traduc_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles traduc.Click, seltraduc.Click
        On Error Resume Next
        ' The sender is read as a RibbonButton only to get its Name, and the Select Case below
        ' matches the names traduc and seltraduc exactly. Renaming either control in the designer
        ' would leave its case unmatched, and the pane would open with an empty text box.
        Dim btn As Microsoft.Office.Tools.Ribbon.RibbonButton = sender
        Dim Trans As New translation
        ' The target language is copied in before the text and before the click, so the
        ' translation is requested with the language chosen on the ribbon.
        Trans.langCombo.Text = traducTo.Text
        Select Case btn.Name
            Case "traduc"
                Trans.transTxt.Text = traducTxt.Text

            Case "seltraduc"
                ' Reads the text of whatever is selected in the active document at the moment of
                ' the click.
                Trans.transTxt.Text = Globals.ThisAddIn.Application.Selection.Text

        End Select
        ' PerformClick runs the control's own translate handler before the pane is shown, so the
        ' pane opens with the translation already requested.
        Trans.TransBtn.PerformClick()
        Dim p As Microsoft.Office.Tools.CustomTaskPane
        ' As with search, each click adds another pane instead of reusing an earlier one.
        p = Globals.ThisAddIn.CustomTaskPanes.Add(Trans, "Translation")
        p.Width = 285
        p.Visible = True

    End Sub

    ''' <summary>
    ''' Restores the check box from the externalism setting that externalbox_Click saves, so the
    ''' search destination survives a restart of the host.
    ''' </summary>
    Private Sub myribbon_Load(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonUIEventArgs) Handles MyBase.Load
        On Error Resume Next

        externalbox.Checked = My.Settings.externalism

    End Sub

    ''' <summary>
    ''' Copies the check box state into the externalism setting and saves it at once, so the choice
    ''' persists without waiting for shutdown. btnsearch_Click reads the check box itself, not the
    ''' setting.
    ''' </summary>
    Private Sub externalbox_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles externalbox.Click
        On Error Resume Next
        Select Case externalbox.Checked
            Case True
                My.Settings.externalism = True
            Case False
                My.Settings.externalism = False
        End Select
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Builds a collage from several chosen images. The selected gallery label picks one of
    ''' Template01 to Template21 and fixes how many files are needed. roundcheck decides whether
    ''' each image first goes through RoundCorners. The result is saved as a temporary PNG and
    ''' inserted at the selection. Cancelling the dialog leaves the document unchanged.
    ''' </summary>
    Private Sub Templates_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Templates.Click
        With opn
            ' Multiselect must be on here because the templates read two to four entries of
            ' FileNames.
            .Filter = "Images (*.BMP;*.JPG;*.JPEG;*.PNG)|*.BMP;*.JPG;*.JPEG;*.PNG"
            .Multiselect = True
            .Title = "Select Images"
            ' Every run uses the same file name in the temp folder, so the file is overwritten
            ' each time and removed again after insertion.
            Dim path As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\mirezo.png"
            Dim newimg As Bitmap = Nothing
            If opn.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The labels below must match the gallery items exactly, including the zero-padded
                ' numbers such as "Template 01".
                Dim tempName As String = Templates.SelectedItem.ToString
                Select Case tempName
                    Case "Template 01"
                        ' Templates 01 and 02 need two images and use only the first two entries
                        ' of FileNames. Selecting five files with Template 01 uses files one and
                        ' two and ignores the rest.
                        If .FileNames.Count < 2 Then
                            MsgBox("You should select 2 images at least")
                            Exit Sub
                        End If
                        ' RoundCorners gets 150 for templates 01 to 04 and 50 for templates 05 to
                        ' 21. The other branch passes the loaded images straight through. In every
                        ' case the number of images passed equals the minimum count checked just
                        ' above.
                        newimg = IIf(roundcheck.Checked, effects.Template01(effects.RoundCorners(Image.FromFile(.FileNames(0)), 150), effects.RoundCorners(Image.FromFile(.FileNames(1)), 150)), effects.Template01(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1))))

                    Case "Template 02"
                        If .FileNames.Count < 2 Then
                            MsgBox("You should select 2 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template02(effects.RoundCorners(Image.FromFile(.FileNames(0)), 150), effects.RoundCorners(Image.FromFile(.FileNames(1)), 150)), effects.Template02(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1))))

                    Case "Template 03"
                        ' Templates 03 to 09 take three images. Picking only two files shows the
                        ' message and returns before anything is saved or inserted.
                        If .FileNames.Count < 3 Then
                            MsgBox("You should select 3 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template03(effects.RoundCorners(Image.FromFile(.FileNames(0)), 150), effects.RoundCorners(Image.FromFile(.FileNames(1)), 150), effects.RoundCorners(Image.FromFile(.FileNames(2)), 150)), effects.Template03(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2))))

                    Case "Template 04"
                        If .FileNames.Count < 3 Then
                            MsgBox("You should select 3 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template04(effects.RoundCorners(Image.FromFile(.FileNames(0)), 150), effects.RoundCorners(Image.FromFile(.FileNames(1)), 150), effects.RoundCorners(Image.FromFile(.FileNames(2)), 150)), effects.Template04(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2))))

                    Case "Template 05"
                        If .FileNames.Count < 3 Then
                            MsgBox("You should select 3 images at least")
                            Exit Sub
                        End If
                        ' From Template 05 onward the RoundCorners argument drops from 150 to 50.
                        newimg = IIf(roundcheck.Checked, effects.Template05(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50)), effects.Template05(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2))))

                    Case "Template 06"
                        If .FileNames.Count < 3 Then
                            MsgBox("You should select 3 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template06(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50)), effects.Template06(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2))))

                    Case "Template 07"
                        If .FileNames.Count < 3 Then
                            MsgBox("You should select 3 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template07(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50)), effects.Template07(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2))))

                    Case "Template 08"
                        If .FileNames.Count < 3 Then
                            MsgBox("You should select 3 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template08(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50)), effects.Template08(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2))))

                    Case "Template 09"
                        If .FileNames.Count < 3 Then
                            MsgBox("You should select 3 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template09(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50)), effects.Template09(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2))))

                    Case "Template 10"
                        ' Templates 10 to 21 take four images, FileNames(0) to FileNames(3), in
                        ' the order the dialog returns them.
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template10(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template10(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 11"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template11(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template11(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 12"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template12(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template12(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 13"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template13(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template13(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 14"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template14(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template14(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 15"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template15(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template15(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 16"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template16(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template16(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 17"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template17(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template17(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 18"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template18(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template18(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 19"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template19(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template19(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 20"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        newimg = IIf(roundcheck.Checked, effects.Template20(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template20(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                    Case "Template 21"
                        If .FileNames.Count < 4 Then
                            MsgBox("You should select 4 images at least")
                            Exit Sub
                        End If
                        ' Template 21 is the last label handled. A new template needs its own Case
                        ' here, with a count check and a matching method on functions.
                        newimg = IIf(roundcheck.Checked, effects.Template21(effects.RoundCorners(Image.FromFile(.FileNames(0)), 50), effects.RoundCorners(Image.FromFile(.FileNames(1)), 50), effects.RoundCorners(Image.FromFile(.FileNames(2)), 50), effects.RoundCorners(Image.FromFile(.FileNames(3)), 50)), effects.Template21(Image.FromFile(.FileNames(0)), Image.FromFile(.FileNames(1)), Image.FromFile(.FileNames(2)), Image.FromFile(.FileNames(3))))

                End Select
            Else : Exit Sub
            End If
            ' Saving comes before insertion because AddPicture reads the PNG from disk.
            newimg.Save(path, System.Drawing.Imaging.ImageFormat.Png)
            ' Once written to disk the collage bitmap is no longer needed, so it is released
            ' before the document call.
            newimg.Dispose()
            ' Inserts the saved file as an inline picture at the current selection of the active
            ' document.
            Globals.ThisAddIn.Application.Selection.InlineShapes.AddPicture(path)
            ' The temp file is deleted only after AddPicture has read it. No LinkToFile argument
            ' is passed, so the picture is embedded rather than linked to this path.
            System.IO.File.Delete(path)
        End With
    End Sub

    ''' <summary>
    ''' Frames a single chosen image. The gallery label "Frame NN" selects resource _NN as the
    ''' frame, and the picture loaded from the file is passed with it to FramedIt. Cancelling the
    ''' dialog, or a label with no matching case, leaves the document unchanged.
    ''' </summary>
    Private Sub frames_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles frames.Click
        ' A file that can't be loaded as a picture ends in a message box, and nothing is inserted.
        On Error GoTo failed
        With opn
            .Filter = "Images (*.BMP;*.JPG;*.JPEG;*.PNG)|*.BMP;*.JPG;*.JPEG;*.PNG"
            ' Single selection here, so only FileName is read below.
            .Multiselect = False
            .Title = "Choose your image"
        End With
        If opn.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Each Frame NN label maps to My.Resources._N with the leading zero dropped; for
            ' example "Frame 07" uses _7 and "Frame 25" uses _25.
            Select Case frames.SelectedItem.ToString
                Case "Frame 01"
                    ' The frame image comes from the project resources, and the user's picture is
                    ' loaded from the chosen file. FramedIt inserts the framed picture itself.
                    effects.FramedIt(My.Resources._1, Image.FromFile(opn.FileName))

                Case "Frame 02"
                    effects.FramedIt(My.Resources._2, Image.FromFile(opn.FileName))
                Case "Frame 03"
                    effects.FramedIt(My.Resources._3, Image.FromFile(opn.FileName))
                Case "Frame 04"
                    effects.FramedIt(My.Resources._4, Image.FromFile(opn.FileName))
                Case "Frame 05"
                    effects.FramedIt(My.Resources._5, Image.FromFile(opn.FileName))
                Case "Frame 06"
                    effects.FramedIt(My.Resources._6, Image.FromFile(opn.FileName))
                Case "Frame 07"
                    effects.FramedIt(My.Resources._7, Image.FromFile(opn.FileName))
                Case "Frame 08"
                    effects.FramedIt(My.Resources._8, Image.FromFile(opn.FileName))
                Case "Frame 09"
                    effects.FramedIt(My.Resources._9, Image.FromFile(opn.FileName))
                Case "Frame 10"
                    effects.FramedIt(My.Resources._10, Image.FromFile(opn.FileName))
                Case "Frame 11"
                    effects.FramedIt(My.Resources._11, Image.FromFile(opn.FileName))
                Case "Frame 12"
                    effects.FramedIt(My.Resources._12, Image.FromFile(opn.FileName))
                Case "Frame 13"
                    effects.FramedIt(My.Resources._13, Image.FromFile(opn.FileName))
                Case "Frame 14"
                    effects.FramedIt(My.Resources._14, Image.FromFile(opn.FileName))
                Case "Frame 15"
                    effects.FramedIt(My.Resources._15, Image.FromFile(opn.FileName))
                Case "Frame 16"
                    effects.FramedIt(My.Resources._16, Image.FromFile(opn.FileName))
                Case "Frame 17"
                    effects.FramedIt(My.Resources._17, Image.FromFile(opn.FileName))
                Case "Frame 18"
                    effects.FramedIt(My.Resources._18, Image.FromFile(opn.FileName))
                Case "Frame 19"
                    effects.FramedIt(My.Resources._19, Image.FromFile(opn.FileName))
                Case "Frame 20"
                    effects.FramedIt(My.Resources._20, Image.FromFile(opn.FileName))
                Case "Frame 21"
                    effects.FramedIt(My.Resources._21, Image.FromFile(opn.FileName))
                Case "Frame 22"
                    effects.FramedIt(My.Resources._22, Image.FromFile(opn.FileName))
                Case "Frame 23"
                    effects.FramedIt(My.Resources._23, Image.FromFile(opn.FileName))
                Case "Frame 24"
                    effects.FramedIt(My.Resources._24, Image.FromFile(opn.FileName))
                Case "Frame 25"
                    ' Frame 25 is the last label handled. A new frame needs both a resource and a
                    ' Case here.
                    effects.FramedIt(My.Resources._25, Image.FromFile(opn.FileName))
            End Select
        End If
        ' Without this Exit Sub, a successful run would fall through into failed and show a
        ' message box after every insertion.
        Exit Sub
failed:
        ' Err.Description holds the text of any error raised in this method or passed up from
        ' FramedIt, not only errors from unreadable files.
        MsgBox(Err.Description)

    End Sub

End Class
