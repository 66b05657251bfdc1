''' <summary>
''' Runs the main browser window. WebBrowser1 fills it, and the toolbar, context menus and keyboard
''' shortcuts drive it. The helper windows (Sites, Bookmarks, VisitedSites, Settings, URL_Edit,
''' Clipboard, About) are opened from it by showing them if hidden and then focusing them. The only
''' state shared with them is held in My.Settings strings: VisitedPages and VisitedPages_last_visit
''' hold the history, Bookmarks holds title and address lines, and TMPtext_Sites passes an address
''' on. Navigating shows a loading indicator and Navigated hides it and records history, while
''' closing either hides the window to the tray or ends the application.
''' </summary>
Public Class AnimeMaster

    ''' <summary>
    ''' Shows Sites only when it is hidden and focuses it in both cases, so a second request brings
    ''' the open window forward instead of showing it again. The other window-opening handlers below
    ''' follow the same steps.
    ''' </summary>
    Private Sub SiteManagementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Sites.Visible Then
            Sites.Focus()
        Else
            Sites.Show()
            Sites.Focus()
        End If
    End Sub

    Private Sub BookmarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Bookmarks.Visible Then
            Bookmarks.Focus()
        Else
            Bookmarks.Show()
            Bookmarks.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closing by the user only hides the window while On_tray is set, so the process keeps running
    ''' and the tray menu's Exit is the way out; Application.Exit, a shutdown or a log-off closes it.
    ''' The clipboard is cleared on every close attempt, including a hide to the tray.
    ''' </summary>
    Private Sub AnimeMaster_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If My.Settings.Clear_clip Then My.Computer.Clipboard.Clear()
        If My.Settings.On_tray And e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            NotifyIcon1.BalloonTipText = "I'll be down here! Click me if you need me again. :)"
            NotifyIcon1.BalloonTipTitle = "Down here!"
            NotifyIcon1.ShowBalloonTip(5000)
            Me.Hide()
        Else
            ' Application.Exit rather than Me.Close, so the helper windows opened from here are
            ' closed as well. Exit raises this event again, which Mono does not guard against, so a
            ' close that Exit started does not call it once more.
            If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
        End If
    End Sub

    Private Sub AnimeMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If My.Computer.Network.IsAvailable = True Then
                ' When no history has been recorded, the start page loads; otherwise the browser
                ' resumes at the last address that WebBrowser1_Navigated stored.
                If My.Settings.VisitedPages = "" Then
                    WebBrowser1.Navigate("http://home.example/start/")
                Else
                    WebBrowser1.Navigate(My.Settings.VisitedPages_last_visit)
                End If
            Else
                MsgBox("AnimeMaster does not support offline viewing, yet! It'll be closing itself till you have internet connection...", MsgBoxStyle.Information)
                ' Exit from Load raises FormClosing with ApplicationExitCall, so that handler
                ' neither hides to the tray nor calls Exit a second time.
                Application.Exit()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub VisitedPagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If VisitedSites.Visible = False Then
            VisitedSites.Show()
            VisitedSites.Focus()
        Else
            VisitedSites.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ends a page load by hiding the indicator that WebBrowser1_Navigating showed and then
    ''' recording the address.
    ''' </summary>
    Private Sub WebBrowser1_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        ToolStripButton12.Visible = False
        ToolStripSeparator5.Visible = False
        ' Contains is a plain substring test over the whole history text, so an address found
        ' inside a longer recorded one counts as visited. For example, once an address ending in
        ' /page is stored, the shorter address without /page is not appended. In both branches the
        ' address becomes the one Load resumes at.
        If (My.Settings.VisitedPages.Contains(WebBrowser1.Url.ToString)) Then
            My.Settings.VisitedPages_last_visit = WebBrowser1.Url.ToString
        Else
            My.Settings.VisitedPages_last_visit = WebBrowser1.Url.ToString
            ' Each new address is wrapped in line breaks. Starting empty, adding A gives vbNewLine
            ' A vbNewLine, and then adding B gives vbNewLine A vbNewLine vbNewLine B vbNewLine, so
            ' entries are separated by blank lines. Unlike the bookmark handlers, this does not
            ' call Save.
            My.Settings.VisitedPages = My.Settings.VisitedPages & vbNewLine & WebBrowser1.Url.ToString & vbNewLine
        End If
    End Sub

#Region "Tray and Browser context menus"
    Private Sub BookmarkThisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookmarkThisToolStripMenuItem.Click
        Dim TitleText As String = WebBrowser1.DocumentTitle
        Dim UrlLink As String = WebBrowser1.Url.ToString
        ' The title and the address are each searched for anywhere in the bookmark text, not as a
        ' pair. A page whose title matches one bookmark and whose address appears in another is
        ' therefore reported as already added. The same steps appear in ToolStripButton5_Click and
        ' the Control+A shortcut, so a change to the stored format must be made in all three.
        If My.Settings.Bookmarks.Contains(TitleText) And My.Settings.Bookmarks.Contains(UrlLink) Then
            MsgBox("The page is already added...", MsgBoxStyle.Information)
        Else
            MsgBox(TitleText & " with the following address:  " & UrlLink & " was added to your bookmark.", MsgBoxStyle.Information)
            ' A bookmark is stored as a line break, the title, a line break, the address and a
            ' closing line break, and is written out immediately with Save.
            My.Settings.Bookmarks = My.Settings.Bookmarks & vbNewLine & TitleText & vbNewLine & UrlLink & vbNewLine
            My.Settings.Save()
        End If
    End Sub

    Private Sub CopyURLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyURLToolStripMenuItem.Click
        My.Computer.Clipboard.SetText(WebBrowser1.Url.ToString)
    End Sub

    Private Sub CopyURLToSiteManagementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyURLToSiteManagementToolStripMenuItem.Click
        ' Hands the address over through a setting rather than a call; nothing here opens the Site
        ' Management window or saves the settings.
        My.Settings.TMPtext_Sites = WebBrowser1.Url.ToString
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        If URL_Edit.Visible = False Then
            URL_Edit.Show()
            URL_Edit.Focus()
        Else
            URL_Edit.Focus()
        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Clipboard here is the window of that name, not the system clipboard, which this class
        ' reaches through My.Computer.Clipboard.
        If Clipboard.Visible Then
            Clipboard.Focus()
        Else
            Clipboard.Show()
            Clipboard.Focus()
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        WebBrowser1.GoBack()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        WebBrowser1.Stop()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        WebBrowser1.Refresh()
    End Sub
#End Region

    ''' <summary>
    ''' This is the toolbar copy of the add-bookmark steps; BookmarkThisToolStripMenuItem_Click
    ''' explains how duplicates are detected and how entries are stored.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Dim TitleText As String = WebBrowser1.DocumentTitle
        Dim UrlLink As String = WebBrowser1.Url.ToString
        If My.Settings.Bookmarks.Contains(TitleText) And My.Settings.Bookmarks.Contains(UrlLink) Then
            MsgBox("The page is already added...", MsgBoxStyle.Information)
        Else
            MsgBox(TitleText & " with the following address:  " & UrlLink & " was added to your bookmark.", MsgBoxStyle.Information)
            My.Settings.Bookmarks = My.Settings.Bookmarks & vbNewLine & TitleText & vbNewLine & UrlLink & vbNewLine
            My.Settings.Save()
        End If
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        If Bookmarks.Visible Then
            Bookmarks.Focus()
        Else
            Bookmarks.Show()
            Bookmarks.Focus()
        End If
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        If Sites.Visible Then
            Sites.Focus()
        Else
            Sites.Show()
            Sites.Focus()
        End If
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        If Settings.Visible = False Then
            Settings.Show()
            Settings.Focus()
        Else
            Settings.Focus()
        End If
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        If VisitedSites.Visible Then
            VisitedSites.Focus()
        Else
            VisitedSites.Show()
            VisitedSites.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows ToolStripButton12 and its separator while a page loads; WebBrowser1_Navigated hides
    ''' them again.
    ''' </summary>
    Private Sub WebBrowser1_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        ToolStripButton12.Visible = True
        ToolStripSeparator5.Visible = True
    End Sub

    Private Sub WebBrowser1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles WebBrowser1.PreviewKeyDown
        ' F2 is tested on KeyCode, so it toggles the toolbar whatever modifiers are held. The
        ' Control shortcuts below compare KeyData, so they fire only on the exact combination;
        ' Control+Shift+A, for example, does nothing.
        If e.KeyCode = Keys.F2 Then
            If ToolStrip1.Visible Then ToolStrip1.Visible = False Else ToolStrip1.Visible = True
        End If

        If e.KeyData = (Keys.Control Or Keys.A) Then
            Dim TitleText As String = WebBrowser1.DocumentTitle
            Dim UrlLink As String = WebBrowser1.Url.ToString
            If My.Settings.Bookmarks.Contains(TitleText) And My.Settings.Bookmarks.Contains(UrlLink) Then
                MsgBox("The page is already added...", MsgBoxStyle.Information)
            Else
                MsgBox(TitleText & " with the following address:  " & UrlLink & " was added to your bookmark.", MsgBoxStyle.Information)
                My.Settings.Bookmarks = My.Settings.Bookmarks & vbNewLine & TitleText & vbNewLine & UrlLink & vbNewLine
                My.Settings.Save()
            End If
        End If

        If e.KeyData = (Keys.Control Or Keys.B) Then
            If Bookmarks.Visible Then
                Bookmarks.Focus()
            Else
                Bookmarks.Show()
                Bookmarks.Focus()
            End If
        End If

        If e.KeyData = (Keys.Control Or Keys.M) Then
            If Sites.Visible Then
                Sites.Focus()
            Else
                Sites.Show()
                Sites.Focus()
            End If
        End If

        If e.KeyData = (Keys.Control Or Keys.O) Then
            If Settings.Visible = False Then
                Settings.Show()
                Settings.Focus()
            Else
                Settings.Focus()
            End If
        End If
    End Sub

#Region "Tray menu buttons"
    ''' <summary>
    ''' Brings the window back after FormClosing has hidden it to the tray.
    ''' </summary>
    Private Sub ShowAnimeMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAnimeMasterToolStripMenuItem.Click
        If Me.Visible = False Then
            Me.Show()
            Me.Focus()
        Else
            Me.Focus()
        End If
    End Sub

    Private Sub LeaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeaveToolStripMenuItem.Click
        'Does nothing...just a placeholder
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        If Settings.Visible Then
            Settings.Focus()
        Else
            Settings.Show()
            Settings.Focus()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Answering No leaves the window, the tray icon and any open helper windows as they are.
        If MsgBox("All processes will be terminated. Continue?", MsgBoxStyle.YesNo, "Please confirm") = vbYes Then
            ' Cleared for the rest of this run; the next start takes On_tray again from Use_tray.
            My.Settings.On_tray = False
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' A left click only shows a hint; the options themselves are in the tray context menu.
    ''' </summary>
    Private Sub NotifyIcon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.Click
        NotifyIcon1.BalloonTipText = "Right click to show options."
        NotifyIcon1.BalloonTipTitle = "NOTE!"
        NotifyIcon1.ShowBalloonTip(5000)
    End Sub
#End Region

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        ' The shortcut list in this message has to be kept in step with the keys that
        ' WebBrowser1_PreviewKeyDown handles.
        MsgBox("Note: You may experience some hang ons or lag. It's normal. It needs to cache the sites for optimizations." & vbNewLine & _
               "Other:" & vbNewLine & _
               "Here're the basic shortcuts for easily accessing various stuff:" & vbNewLine & _
               "F2: Hide/show toolstrip." & vbNewLine & _
               "Control + M: Open up Site Management." & vbNewLine & _
               "Control + A: Add a page to bookmarks." & vbNewLine & _
               "Control + B: Open up bookmarks." & vbNewLine & _
               "Control + O: Open settings.")
    End Sub

    ''' <summary>
    ''' Context-menu route to the same URL_Edit window that ToolStripButton7 opens.
    ''' </summary>
    Private Sub EditURLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditURLToolStripMenuItem.Click
        If URL_Edit.Visible = False Then
            URL_Edit.Show()
            URL_Edit.Focus()
        Else
            URL_Edit.Focus()
        End If
    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        If About.Visible Then
            About.Focus()
        Else
            About.Show()
            About.Focus()
        End If
    End Sub

End Class
