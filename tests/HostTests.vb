Imports mirezo

''' <summary>
''' Tests in the same xUnit collection run one after another, not in parallel, which matters here as
''' they share the saved settings and a fixed temporary file name.
''' </summary>
<Collection("Word")>
Public Class HostTests
    <Fact>
    Public Sub Start_ShowsTheMirezoTabWithItsGroups()
        Using word = StartWord()
            ' Single fails unless the window has one TabControl with one page, so the add-in must
            ' show exactly one tab.
            Dim tab As TabPage = word.Controls.OfType(Of TabControl)().Single().TabPages.Cast(Of TabPage)().Single()
            Assert.Equal("Mirezo", tab.Text)
            ' WordWindow puts one GroupBox per ribbon group, in order, in the page's first
            ' control, so the group labels are compared in order.
            Dim groups = tab.Controls(0).Controls.OfType(Of GroupBox)().Select(Function(g) g.Text)
            Assert.Equal({"Image Collage", "Web Search", "Translation", "Read Text", "Help Us"}, groups)
            ' Controls are found by their ribbon names, which WordWindow copies to each shown
            ' control.
            Assert.False(Find(Of Button)(word, "readselbtn").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ExternalPage_IsSavedWhenClickedAndRestoredAtTheNextStart()
        ' Both values are tried so that a value saved by an earlier run cannot make the test pass.
        For Each choice As Boolean In {True, False}
            Using word = StartWord()
                ' Setting the WinForms check box raises CheckedChanged, which the host turns into
                ' the ribbon check box's Click.
                Find(Of CheckBox)(word, "externalbox").Checked = choice
            End Using
            ' Reload drops the in-memory values and reads the stored ones, so the assertion sees
            ' only what was saved.
            MySettings.Default.Reload()
            Assert.Equal(choice, MySettings.Default.externalism)
            Using word = StartWord()
                Assert.Equal(choice, Find(Of CheckBox)(word, "externalbox").Checked)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Collage_InsertsTheTemplateOfTheChosenPicturesAtTheSelection()
        Using word = StartWord()
            word.Document.Text = "before after"
            ' The caret sits after "before " with nothing selected, so the picture's object
            ' character goes between the words.
            word.Document.Select(7, 0)
            ChooseFiles(SolidFile(Color.Red), SolidFile(Color.Lime), SolidFile(Color.Blue))
            Choose(word, "Templates", "Template 03")
            Dim collage As Bitmap = word.Pictures.Controls.OfType(Of PictureBox)().Single().Image
            Assert.Equal(New Size(1000, 800), collage.Size)
            ' Template03 puts the third input, blue, in the tile (700,0,300,800), whose centre is
            ' (950,400).
            Assert.Equal(Color.Blue.ToArgb(), collage.GetPixel(950, 400).ToArgb())
            Assert.Equal("before " & ChrW(&HFFFC) & "after", word.Document.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Collage_WithTooFewPictures_SaysHowManyAndInsertsNothing()
        Using word = StartWord()
            Find(Of CheckBox)(word, "roundcheck").Checked = True
            ChooseFiles(SolidFile(Color.Red), SolidFile(Color.Lime), SolidFile(Color.Blue))
            Dim message = NextMessage()
            Choose(word, "Templates", "Template 10")
            Assert.Equal("You should select 4 images at least", message())
            Assert.Empty(word.Pictures.Controls)
        End Using
    End Sub

    <Fact>
    Public Sub Frame_InsertsTheChosenPictureFramed()
        Using word = StartWord()
            ChooseFiles(SolidFile(Color.Red))
            Choose(word, "frames", "Frame 25")
            Dim framed As Bitmap = word.Pictures.Controls.OfType(Of PictureBox)().Single().Image
            Assert.Equal(New Size(300, 200), framed.Size)
            Assert.Equal(Color.Red.ToArgb(), framed.GetPixel(150, 100).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub Frame_OfAnIndexedPicture_ShowsItsMessageAndInsertsNothing()
        Using word = StartWord()
            Dim indexed As String = IO.Path.Combine(IO.Path.GetTempPath(), "mirezo-test-indexed.png")
            ' Call is needed to use a New expression as a statement; the 8 bpp indexed PNG is the
            ' picture the frame is expected to reject.
            Call New Bitmap(300, 200, Imaging.PixelFormat.Format8bppIndexed).Save(indexed, Imaging.ImageFormat.Png)
            ChooseFiles(indexed)
            Dim message = NextMessage()
            Choose(word, "frames", "Frame 01")
            Assert.Contains("indexed", message())
            Assert.Empty(word.Pictures.Controls)
        End Using
    End Sub

    <Fact>
    Public Sub Loading_ShowsItsPictureStretched()
        Using view As New loading
            Assert.NotNull(view.PictureBox1.Image)
            Assert.Equal(PictureBoxSizeMode.StretchImage, view.PictureBox1.SizeMode)
        End Using
    End Sub
End Class
