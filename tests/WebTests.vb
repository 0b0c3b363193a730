Imports mirezo

''' <summary>Web search and translation against the stand-in web server, reached through http_proxy.</summary>
<Collection("Word")>
Public Class WebTests
    ''' <summary>
    ''' A single server is shared by every test in the class, listening on port 18765. The tests
    ''' expect each translation to come back as the language code in brackets, then the source text,
    ''' for example "[fr] hello".
    ''' </summary>
    Private Shared ReadOnly server As New WebServer.StandInServer(18765)

    Shared Sub New()
        ' Runs once before the class is first used. It points the http_proxy environment variable
        ' at the same loopback port the server listens on.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:18765")
    End Sub

    ''' <summary>
    ''' Fills in the target language and the text, clicks translate, then returns the pane named
    ''' "translation". Find uses Single, so this throws if the click produced no such pane or more
    ''' than one.
    ''' </summary>
    Private Shared Function Translate(ByVal word As WordHost.WordWindow, ByVal language As String, ByVal text As String) As translation
        Find(Of ComboBox)(word, "traducTo").Text = language
        Find(Of TextBox)(word, "traducTxt").Text = text
        Find(Of Button)(word, "traduc").PerformClick()
        Return Find(Of translation)(word, "translation")
    End Function

    <Fact>
    Public Sub Search_OpensAWebSearchPaneWithTheTypedText_UnlessExternalPageIsOn()
        Using word = StartWord()
            Find(Of CheckBox)(word, "externalbox").Checked = False
            Find(Of TextBox)(word, "txtsearch").Text = "a b&c"
            Find(Of Button)(word, "btnsearch").PerformClick()
            Dim pane As google = Find(Of google)(word, "google")
            ' The space and the ampersand in "a b&c" must reach the pane unchanged.
            Assert.Equal("a b&c", pane.searchtxt.Text)
            Assert.Equal(630, pane.Parent.Width)
            Assert.Equal("Web Search", pane.Parent.Controls.OfType(Of Label)().Single().Text)
            Find(Of CheckBox)(word, "externalbox").Checked = True
            Find(Of Button)(word, "btnsearch").PerformClick()
            ' With the external page option on, a second search must not add another pane named
            ' "google". Exactly one is still found.
            Assert.Single(word.Controls.Find("google", True))
            Find(Of CheckBox)(word, "externalbox").Checked = False
        End Using
    End Sub

    <Fact>
    Public Sub TranslateTypedText_ShowsATranslationPaneWithTheTextLanguageAndTranslation()
        Using word = StartWord()
            ' The quotes, ampersand and angle brackets check that the text survives the round trip
            ' without escaping. The result is the text prefixed with "[fr] ".
            Dim pane As translation = Translate(word, "French", "It's ""late"" & <dark>")
            Assert.Equal("It's ""late"" & <dark>", pane.transTxt.Text)
            Assert.Equal("French", pane.langCombo.Text)
            Assert.Equal("[fr] It's ""late"" & <dark>", pane.resultTxt.Text)
            ' The translation pane is 285 wide, while the search pane above is 630.
            Assert.Equal(285, pane.Parent.Width)
            Assert.Equal("Translation", pane.Parent.Controls.OfType(Of Label)().Single().Text)
        End Using
    End Sub

    <Fact>
    Public Sub TranslateSelection_TranslatesTheDocumentsSelectedText()
        Using word = StartWord()
            word.Document.Text = "good morning all"
            ' Select(5, 7) starts after "good " (five characters) and covers seven characters,
            ' which is exactly "morning".
            word.Document.Select(5, 7)
            Find(Of Button)(word, "seltraduc").PerformClick()
            Dim pane As translation = Find(Of translation)(word, "translation")
            Assert.Equal("morning", pane.transTxt.Text)
            Assert.Equal("[en] morning", pane.resultTxt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Pane_TranslatesAgainInsertsReplacesAndShowsTags()
        Using word = StartWord()
            word.Document.Text = "good morning all"
            word.Document.Select(5, 7)
            Dim pane As translation = Translate(word, "English", "morning")
            ' Changing the pane's language translates again at once, with no button click, so the
            ' result becomes "[de] morning".
            pane.langCombo.SelectedItem = "German"
            Assert.Equal("[de] morning", pane.resultTxt.Text)
            pane.insertbtn.PerformClick()
            Assert.Equal("good morning [de] morning all", word.Document.Text)
            pane.replacebtn.PerformClick()
            ' Replace, run after Insert, leaves a single translation where the word was, so the
            ' text added by Insert does not remain.
            Assert.Equal("good [de] morning all", word.Document.Text)
            For Each button As Button In {pane.insertbtn, pane.replacebtn, pane.TransBtn}
                ' OnMouseHover is protected, so it is invoked through reflection. Each button's
                ' tooltip must then equal its Tag.
                GetType(Control).GetMethod("OnMouseHover", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
                Assert.Equal(button.Tag, pane.mytooltip.GetToolTip(button))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Languages_MapToTheirCodes()
        ' Note that Chinese maps to "zh-CN" and Hebrew to "iw".
        Dim codes As New Dictionary(Of String, String) From {
            {"English", "en"}, {"French", "fr"}, {"Spanish", "es"}, {"Arabic", "ar"}, {"German", "de"}, {"Chinese", "zh-CN"},
            {"Japanese", "ja"}, {"Russian", "ru"}, {"Portuguese", "pt"}, {"Greek", "el"}, {"Italian", "it"}, {"Dutch", "nl"},
            {"Danish", "da"}, {"Swedish", "sv"}, {"Irish", "ga"}, {"Hindi", "hi"}, {"Turkish", "tr"}, {"Persian", "fa"}, {"Hebrew", "iw"}}
        Using word = StartWord()
            Dim pane As translation = Translate(word, "English", "hello")
            ' Both lists are sorted before comparing. The combo must hold exactly these names, in
            ' any order.
            Assert.Equal(codes.Keys.OrderBy(Function(k) k), pane.langCombo.Items.Cast(Of String)().OrderBy(Function(k) k))
            For Each language In codes
                pane.langCombo.SelectedItem = language.Key
                Assert.Equal("[" & language.Value & "] hello", pane.resultTxt.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PageWithoutShortTextOrFailedFetch_ClearsTheOldResultAndHidesThePicture()
        Using word = StartWord()
            Dim pane As translation = Translate(word, "French", "hello")
            pane.transTxt.Text = ""
            ' An empty source text must clear the earlier "[fr] hello" result and hide the
            ' picture.
            pane.TransBtn.PerformClick()
            Assert.Equal("", pane.resultTxt.Text)
            Assert.False(pane.mypic.Visible)
            pane.transTxt.Text = "hello"
            ' Translating again restores a result, so the failing fetch below has an old result to
            ' clear.
            pane.TransBtn.PerformClick()
            ' A proxy port that nothing listens on: the fetch fails.
            Dim closed As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            ' Port 0 lets the system pick a free port. Stopping the listener leaves that port
            ' known but closed.
            closed.Start()
            closed.Stop()
            Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(closed.LocalEndpoint, Net.IPEndPoint).Port)
            Try
                ' This must be queued before the click, because PerformClick blocks while the
                ' modal message box is open. The timer closes the box and captures its text.
                Dim message = NextMessage()
                pane.TransBtn.PerformClick()
                Assert.NotEmpty(message())
                Assert.Equal("", pane.resultTxt.Text)
                Assert.False(pane.mypic.Visible)
            Finally
                ' Restores the earlier default proxy, so later code is not left pointing at the
                ' closed port.
                Net.WebRequest.DefaultWebProxy = proxy
            End Try
        End Using
    End Sub
End Class
