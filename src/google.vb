' Drives the mygoogle control from a menu and a search box. The search text, URL-escaped, is sent
' as a Google custom search query. Menu items go back, forward, home or stop. Every handler runs
' under On Error Resume Next, so a failing call is skipped silently.
Imports System.Windows.Forms
Public Class google

    Private Sub ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        On Error Resume Next
        ' EscapeDataString encodes the text as one value, so a&b becomes a%26b and cannot add
        ' parameters. The same value fills both the q parameter and the gsc.q fragment field.
        mygoogle.Navigate("http://www.google.com/cse?cx=YOUR_SEARCH_ENGINE_ID&ie=UTF-8&q=" + Uri.EscapeDataString(searchtxt.Text) + "&sa=Rechercher#gsc.tab=0&gsc.q=" + Uri.EscapeDataString(searchtxt.Text) + "&gsc.page=1")
    End Sub


    Private Sub ForwardToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ForwardToolStripMenuItem.Click
        On Error Resume Next
        mygoogle.GoForward()
    End Sub

    Private Sub BackToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackToolStripMenuItem.Click
        On Error Resume Next
        mygoogle.GoBack()
    End Sub

    Private Sub gohome_Click(sender As System.Object, e As System.EventArgs) Handles gohome.Click
        On Error Resume Next
        mygoogle.GoHome()
    End Sub

    Private Sub stopgo_Click(sender As System.Object, e As System.EventArgs) Handles stopgo.Click
        On Error Resume Next
        mygoogle.Stop()
    End Sub
    Private Sub searchtxt_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles searchtxt.KeyPress
        On Error Resume Next

        ' Only Enter starts a search: its KeyChar is carriage return, code 13, which equals
        ' Keys.Enter.
        If AscW(e.KeyChar) = Keys.Enter Then
            ' Builds the same URL as the menu search handler, so the two must change together.
            mygoogle.Navigate("http://www.google.com/cse?cx=YOUR_SEARCH_ENGINE_ID&ie=UTF-8&q=" + Uri.EscapeDataString(searchtxt.Text) + "&sa=Rechercher#gsc.tab=0&gsc.q=" + Uri.EscapeDataString(searchtxt.Text) + "&gsc.page=1")
        End If
    End Sub
End Class
