Imports System.Reflection

''' <summary>What the main window does, through its own buttons, menus and keys.</summary>
Public Class MainWindowTests
    <Fact>
    Sub StartOpensTheMainWindowOnTheStartPageAndTakesOnTrayFromUseTray()
        Run(Sub()
                ' Use_tray is set before the form is created, so On_tray reading true afterwards
                ' shows that startup copied it.
                App.Settings.Use_tray = True
                Dim program = App.MyProject.Application
                ' Runs the framework's protected OnCreateMainForm as startup does, then reads
                ' MainForm back to check it is the My.Forms default instance.
                program.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(program, Nothing)
                Dim main = CType(program.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(program), Global.AnimeMaster.AnimeMaster)
                Assert.Same(App.MyProject.Forms.AnimeMaster, main)
                Assert.True(App.Settings.On_tray)
                main.Show()
                Assert.True(main.ToolStrip1.Visible)
                Assert.Contains(main.WebBrowser1, main.Controls.Cast(Of Control)())
                ' With the settings reset and no visited page seeded, the browser must end on the
                ' fixed start page.
                WaitFor(Function() Shows(main, "http://home.example/start/"))
            End Sub)
    End Sub

    <Fact>
    Sub EachPageIsRecordedOnceAndTheLoadingButtonShowsWhileItLoads()
        Run(Sub()
                Dim a = Page("A"), b = Page("B")
                Dim main = OpenMain(a)
                ' A load finishes only when this UI thread handles the posted result, so right
                ' after Navigate the loading button and its separator must still show.
                main.WebBrowser1.Navigate(b)
                Assert.True(main.ToolStripButton12.Available And main.ToolStripSeparator5.Available)
                WaitFor(Function() Shows(main, b))
                Assert.False(main.ToolStripSeparator5.Available)
                Visit(main, a)
                ' OpenMain seeded the history with a. The expected text holds each address once,
                ' so returning to a adds no entry, while the last visit still moves to a.
                Assert.Equal(a & vbNewLine & b & vbNewLine, App.Settings.VisitedPages)
                Assert.Equal(a, App.Settings.VisitedPages_last_visit)
            End Sub)
    End Sub

    <Fact>
    Sub BackForwardReloadAndStopDriveTheBrowser()
        Run(Sub()
                Dim a = Page("A"), b = Page("B")
                Dim main = OpenMain(a)
                Visit(main, b)
                ' Buttons 1, 2, 4 and 3 are back, forward, reload and stop, and each is checked by
                ' the page the browser ends up showing.
                main.ToolStripButton1.PerformClick()
                WaitFor(Function() Shows(main, a))
                main.ToolStripButton2.PerformClick()
                WaitFor(Function() Shows(main, b))
                ' Rewriting b's file with a new title means only a fresh fetch on reload can
                ' change DocumentTitle.
                IO.File.WriteAllText(New Uri(b).LocalPath, "<title>B again</title>")
                main.ToolStripButton4.PerformClick()
                WaitFor(Function() main.WebBrowser1.DocumentTitle = "B again")
                main.WebBrowser1.Navigate(a)
                ' Stop right after Navigate drops the pending load, so after 300 ms of pumping the
                ' browser must still show b, not a.
                main.ToolStripButton3.PerformClick()
                Pump(300)
                Assert.Equal(b, main.WebBrowser1.Url.ToString)
            End Sub)
    End Sub

    <Fact>
    Sub ButtonMenuAndCtrlABookmarkThePageOnce()
        Run(Sub()
                Dim a = Page("A"), b = Page("B"), c = Page("C")
                Dim main = OpenMain(a)
                ' The second click on the same page must warn instead of adding. The menu item and
                ' Ctrl+A then add b and c.
                main.ToolStripButton5.PerformClick()
                main.ToolStripButton5.PerformClick()
                Visit(main, b)
                main.BookmarkThisToolStripMenuItem.PerformClick()
                Visit(main, c)
                Press(main, Keys.Control Or Keys.A)
                ' Each bookmark is stored as line break, title, line break, address, line break,
                ' so entries chain one after another.
                Assert.Equal(vbNewLine & "A" & vbNewLine & a & vbNewLine & vbNewLine & "B" & vbNewLine & b & vbNewLine & vbNewLine & "C" & vbNewLine & c & vbNewLine, App.Settings.Bookmarks)
                Assert.Equal({"A with the following address:  " & a & " was added to your bookmark.", "The page is already added..."}, Messages.Take(2))
            End Sub)
    End Sub

    <Fact>
    Sub CopyUrlFillsTheClipboardAndSiteManagement()
        Run(Sub()
                Dim a = Page("A")
                Dim main = OpenMain(a)
                ' Copy URL must put the current address on the clipboard, and the second menu item
                ' must store it in TMPtext_Sites.
                main.CopyURLToolStripMenuItem.PerformClick()
                Assert.Equal(a, System.Windows.Forms.Clipboard.GetText())
                main.CopyURLToSiteManagementToolStripMenuItem.PerformClick()
                Assert.Equal(a, App.Settings.TMPtext_Sites)
            End Sub)
    End Sub

    <Fact>
    Sub EditUrlButtonAndMenuOpenOneWindow()
        Run(Sub()
                Dim main = OpenMain(Page("A"))
                main.ToolStripButton7.PerformClick()
                Assert.True(App.MyProject.Forms.URL_Edit.Visible)
                App.MyProject.Forms.URL_Edit.Close()
                main.EditURLToolStripMenuItem.PerformClick()
                Assert.True(App.MyProject.Forms.URL_Edit.Visible)
                ' A further click while the window is open must leave just one URL_Edit among the
                ' open forms.
                main.ToolStripButton7.PerformClick()
                Assert.Single(Application.OpenForms.OfType(Of Global.AnimeMaster.URL_Edit)())
            End Sub)
    End Sub

    <Fact>
    Sub ShortcutHelpListsTheShortcuts()
        Run(Sub()
                Dim main = OpenMain(Page("A"))
                main.ToolStripButton13.PerformClick()
                ' The help is one message box, and each shortcut must appear in it followed by a
                ' colon.
                For Each key In {"F2", "Control + M", "Control + A", "Control + B", "Control + O"}
                    Assert.Contains(key & ":", Messages.Single())
                Next
            End Sub)
    End Sub

    <Fact>
    Sub ShortcutsToggleTheToolbarAndOpenWindows()
        Run(Sub()
                Dim main = OpenMain(Page("A"))
                ' Press raises PreviewKeyDown on the browser, where the shortcuts must be caught.
                ' F2 hides the toolbar and then shows it again.
                Press(main, Keys.F2)
                Assert.False(main.ToolStrip1.Visible)
                Press(main, Keys.F2)
                Assert.True(main.ToolStrip1.Visible)
                ' Ctrl+B, Ctrl+M and Ctrl+O must open the bookmarks, sites and settings windows.
                Press(main, Keys.Control Or Keys.B)
                Press(main, Keys.Control Or Keys.M)
                Press(main, Keys.Control Or Keys.O)
                Assert.True(App.MyProject.Forms.Bookmarks.Visible And App.MyProject.Forms.Sites.Visible And App.MyProject.Forms.Settings.Visible)
                ' Adding Shift must keep Ctrl+A from bookmarking, and no message may appear.
                Press(main, Keys.Control Or Keys.Shift Or Keys.A)
                Assert.Equal("", App.Settings.Bookmarks)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Sub ClosingHidesToTheTrayOrExits()
        Run(Sub()
                ' With On_tray set, closing must hide the window instead of disposing it, and
                ' Clear_clip makes it empty the clipboard.
                App.Settings.On_tray = True
                App.Settings.Clear_clip = True
                System.Windows.Forms.Clipboard.SetText("copied")
                Dim main = OpenMain(Page("A"))
                main.Close()
                Assert.False(main.Visible Or main.IsDisposed)
                Assert.False(System.Windows.Forms.Clipboard.ContainsText())
                ' A close caused by Windows shutting down must not be cancelled and must dispose
                ' the window, even with On_tray still set.
                Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
                Raise(main, "OnFormClosing", shutdown)
                Assert.False(shutdown.Cancel)
                Assert.True(main.IsDisposed)
                main = OpenMain(Page("A"))
                App.MyProject.Forms.Bookmarks.Show()
                ' With On_tray off, closing the main window must end the program and dispose the
                ' other open window too.
                App.Settings.On_tray = False
                main.Close()
                Assert.True(main.IsDisposed)
                Assert.Empty(Application.OpenForms)
            End Sub)
    End Sub

    <Fact>
    Sub TrayMenuShowsTheWindowAndExitsOnlyWhenConfirmed()
        Run(Sub()
                App.Settings.On_tray = True
                Dim main = OpenMain(Page("A"))
                main.Close()
                ' Clicking the tray icon must set a balloon hint that points to the right-click
                ' menu.
                Raise(main.NotifyIcon1, "OnClick", EventArgs.Empty)
                Assert.Equal("Right click to show options.", main.NotifyIcon1.BalloonTipText)
                main.ShowAnimeMasterToolStripMenuItem.PerformClick()
                Assert.True(main.Visible)
                main.SettingsToolStripMenuItem.PerformClick()
                Assert.True(App.MyProject.Forms.Settings.Visible)
                ' Exit asks for confirmation, and answering No must keep tray mode and the visible
                ' window.
                Reply = "No"
                main.ExitToolStripMenuItem.PerformClick()
                Assert.True(App.Settings.On_tray And main.Visible)
                ' Yes must clear On_tray and close every window. Both attempts must have shown the
                ' same prompt.
                Reply = "Yes"
                main.ExitToolStripMenuItem.PerformClick()
                Assert.False(App.Settings.On_tray)
                Assert.Empty(Application.OpenForms)
                Assert.Equal({"All processes will be terminated. Continue?", "All processes will be terminated. Continue?"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Sub SavedBookmarksAndSettingsOutlastAReload()
        Run(Sub()
                Dim main = OpenMain(Page("A"))
                ' Bookmarking the page and saving a settings change must both survive
                ' App.Settings.Reload, which rereads the stored values.
                main.ToolStripButton5.PerformClick()
                main.ToolStripButton9.PerformClick()
                App.MyProject.Forms.Settings.CheckBox1.Checked = True
                App.MyProject.Forms.Settings.Button1.PerformClick()
                App.Settings.Reload()
                Assert.Contains(Page("A"), App.Settings.Bookmarks)
                Assert.True(App.Settings.Use_tray)
                Assert.False(App.Settings.Clear_clip)
                Assert.Equal(New Point(0, 0), App.Settings.Sites_location)
            End Sub)
    End Sub
End Class
