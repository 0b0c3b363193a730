' Translates the text box contents by loading a web translation page and reading the result out of
' its HTML, then puts that result into the host application's current selection. One click handler
' serves three buttons by switching on the sender's Name. Changing the language combo starts a new
' translation by clicking the translate button in code. The target language code is kept in a
' class field between the Select Case and the URL build.
Imports HtmlAgilityPack

Public Class translation

    Sub TranslateIt()
        mypic.Visible = True
        ' The picture is painted now, before the fetch holds the UI thread.
        mypic.Refresh()
        ' The old result is cleared, so a failed fetch or a page without a translation leaves none.
        resultTxt.Text = ""
        ' An item that is not listed leaves languagePair at its last value, or Nothing on the
        ' first call. For example, after "German" was used, an unlisted item would translate into
        ' German again.
        Select Case langCombo.SelectedItem
            Case "English"
                languagePair = ".|en"
            Case "French"
                languagePair = ".|fr"
            Case "Spanish"
                languagePair = ".|es"
            Case "German"
                languagePair = ".|de"
            Case "Italian"
                languagePair = ".|it"
            Case "Russian"
                languagePair = ".|ru"
            Case "Chinese"
                languagePair = ".|zh-CN"
            Case "Japanese"
                languagePair = ".|ja"
            Case "Hebrew"
                languagePair = ".|iw"
            Case "Arabic"
                languagePair = ".|ar"
            Case "Portuguese"
                languagePair = ".|pt"
            Case "Greek"
                languagePair = ".|el"
            Case "Dutch"
                languagePair = ".|nl"
            Case "Danish"
                languagePair = ".|da"
            Case "Swedish"
                languagePair = ".|sv"
            Case "Irish"
                languagePair = ".|ga"
            Case "Hindi"
                languagePair = ".|hi"
            Case "Turkish"
                languagePair = ".|tr"
            Case "Persian"
                languagePair = ".|fa"
        End Select
        Dim web As New HtmlWeb()
        Dim doc As HtmlDocument
        Dim text = transTxt.Text
        Dim htmlFind As String = "//*[@class='short_text']" ' xpath Node name
        ' Only the text is escaped, so spaces, ampersands and non-ASCII characters stay inside the
        ' text parameter; languagePair is inserted as is.
        Dim url As String = String.Format("http://www.google.com/translate_t?hl=en&ie=UTF8&text={0}&langpair={1}", Uri.EscapeDataString(text), languagePair) ' Translate web page url
        Try
            doc = web.Load(url)
            Dim node As HtmlNode
            ' Each match overwrites resultTxt, so only the last matching node is shown. SelectNodes
            ' gives Nothing when no node matches.
            For Each node In If(doc.DocumentNode.SelectNodes(htmlFind), Enumerable.Empty(Of HtmlNode)())
                ' InnerText keeps HTML entities, so they are decoded.
                resultTxt.Text = HtmlEntity.DeEntitize(node.InnerText)
            Next
        Catch ex As Exception
            ' A load or parse failure is reported here and resultTxt stays empty. The picture is
            ' hidden below either way, because that line is outside the Try.
            MsgBox(ex.Message)
        End Try
        mypic.Visible = False

    End Sub

    ''' <summary>
    ''' Shared by TranslateIt's Select Case and its URL build, and kept between calls.
    ''' </summary>
    Dim languagePair As String

    Private Sub langCombo_SelectedIndexChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles langCombo.SelectedIndexChanged
        ' Any error raised in this handler is dropped silently.
        On Error Resume Next
        ' The click goes through replacebtn_Click, which calls TranslateIt for "TransBtn".
        TransBtn.PerformClick()
    End Sub

    Private Sub replacebtn_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles replacebtn.Click, insertbtn.Click, TransBtn.Click
        On Error Resume Next
        Dim thebtn As Button = CType(sender, Button)
        ' Dispatch is by the control's Name string, so a renamed button silently stops matching
        ' its case.
        Select Case thebtn.Name
            Case "replacebtn"
                ' Replace overwrites the selected text, while insert adds a space and the result
                ' after it.
                Globals.ThisAddIn.Application.Selection.Text = resultTxt.Text
            Case "insertbtn"
                Globals.ThisAddIn.Application.Selection.InsertAfter(Space(1) & resultTxt.Text)
            Case "TransBtn"
                TranslateIt()
        End Select
    End Sub

    Private Sub insertbtn_MouseHover(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles insertbtn.MouseHover, replacebtn.MouseHover, TransBtn.MouseHover
        On Error Resume Next
        Dim thebtn As Button = CType(sender, Button)
        ' Each button's Tag supplies its tooltip text, and ShowAlways lets tips appear even when
        ' the form is inactive.
        Select Case thebtn.Name
            Case "replacebtn"
                mytooltip.SetToolTip(replacebtn, thebtn.Tag)
            Case "insertbtn"
                mytooltip.SetToolTip(insertbtn, thebtn.Tag)
            Case "TransBtn"
                mytooltip.SetToolTip(TransBtn, thebtn.Tag)
        End Select
        mytooltip.ShowAlways = True
    End Sub

End Class
