''' <summary>What the helper windows do, each opened through the main window's own button.</summary>
Public Class HelperWindowTests
    ''' <summary>
    ''' Invokes the box's protected OnLinkClicked through Raise, so the form's LinkClicked handler
    ''' runs as for a user's click on a link reading url.
    ''' </summary>
    Private Shared Sub ClickLink(box As RichTextBox, url As String)
        Raise(box, "OnLinkClicked", New LinkClickedEventArgs(url))
    End Sub

    <Fact>
    Sub BookmarksAddsTheCurrentPageOnceEditsDeletesAndOpensALink()
        Run(Sub()
                Dim a = Page("A"), b = Page("B")
                Dim main = OpenMain(a)
                main.ToolStripButton11.PerformClick()
                Dim marks = App.MyProject.Forms.Bookmarks
                ' Run has just reset the settings, so the list is empty and the label must show
                ' its prompt to add a page.
                Assert.Equal("Add a page. :)", marks.Label1.Text)
                marks.Button2.PerformClick()
                ' The second add of the same page must be refused with the duplicate notice rather
                ' than stored a second time.
                marks.Button2.PerformClick()
                Assert.Equal("Already in stock...", marks.Label1.Text)
                ' Splitting on both CR and LF with empty entries removed must leave the title then
                ' the address, exactly once: {A, a}.
                Assert.Equal({"A", a}, App.Settings.Bookmarks.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
                ' The first click unlocks the box for editing. The click after its text is
                ' replaced locks it again and must write that text to Bookmarks unchanged.
                marks.Button1.PerformClick()
                marks.RichTextBox1.Text = b
                marks.Button1.PerformClick()
                Assert.True(marks.RichTextBox1.ReadOnly)
                Assert.Equal(b, App.Settings.Bookmarks)
                ClickLink(marks.RichTextBox1, b)
                WaitFor(Function() Shows(main, b))
                ' The message-box answerer clicks the button whose text matches Reply, so the
                ' clear confirmation is accepted.
                Reply = "Yes"
                marks.Button3.PerformClick()
                Assert.Equal("", App.Settings.Bookmarks & marks.RichTextBox1.Text)
                marks.Button3.PerformClick()
                ' Clearing an already empty list must end with a notice that there is no data.
                Assert.Equal("No data.", Messages.Last())
                ' The point is set just before closing, so a match proves the closing handler
                ' stored the window's position.
                marks.Location = New Point(40, 50)
                marks.Close()
                Assert.Equal(New Point(40, 50), App.Settings.Bookmarks_location)
            End Sub)
    End Sub

    <Fact>
    Sub ClipboardShowsTheTextKeepsItAndOpensALink()
        Run(Sub()
                Dim a = Page("A"), b = Page("B")
                Dim main = OpenMain(a)
                ' The clipboard is filled before the window opens, so the rich text box must show
                ' it from the moment it loads.
                System.Windows.Forms.Clipboard.SetText(b)
                main.ToolStripButton6.PerformClick()
                Dim clip = App.MyProject.Forms.Clipboard
                Assert.Equal(b, clip.RichTextBox1.Text)
                ClickLink(clip.RichTextBox1, b)
                WaitFor(Function() Shows(main, b))
                clip.RichTextBox1.Text = "kept"
                ' Clicking the picture must copy the box's text, here edited to kept, into
                ' Clipboard_saved and dispose the window.
                Raise(clip.PictureBox1, "OnClick", EventArgs.Empty)
                Assert.Equal("kept", App.Settings.Clipboard_saved)
                Assert.True(clip.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub EditUrlOpensOnTheCurrentAddressAndGoesToTheEditedOne()
        Run(Sub()
                Dim a = Page("A"), b = Page("B")
                Dim main = OpenMain(a)
                main.ToolStripButton7.PerformClick()
                Dim edit = App.MyProject.Forms.URL_Edit
                Assert.Equal(a, edit.TextBox1.Text)
                ' An empty address must raise exactly one warning, leave the window open and keep
                ' the browser on a.
                edit.TextBox1.Text = ""
                edit.Button1.PerformClick()
                Assert.Single(Messages)
                Assert.True(edit.Visible And Shows(main, a))
                edit.TextBox1.Text = b
                edit.Button1.PerformClick()
                WaitFor(Function() Shows(main, b))
                Assert.True(edit.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub SiteManagementAddsTheCopiedAddressEditsAndOpensALink()
        Run(Sub()
                Dim a = Page("A"), b = Page("B")
                Dim main = OpenMain(a)
                main.ToolStripButton8.PerformClick()
                Dim sites = App.MyProject.Forms.Sites
                ' Before anything has been copied to site management, adding must only show one
                ' message and leave SavedPages empty.
                sites.Button2.PerformClick()
                Assert.Single(Messages)
                Assert.Equal("", App.Settings.SavedPages)
                main.CopyURLToSiteManagementToolStripMenuItem.PerformClick()
                sites.Button2.PerformClick()
                ' Appending to an empty list wraps the address in line breaks: empty plus a
                ' becomes newline, a, newline.
                Assert.Equal(vbNewLine & a & vbNewLine, App.Settings.SavedPages)
                Assert.Contains(a, sites.RichTextBox1.Text)
                ' Button1 toggles edit mode. Only the second click, back to read-only, replaces
                ' SavedPages with the box's text.
                sites.Button1.PerformClick()
                Assert.False(sites.RichTextBox1.ReadOnly)
                sites.RichTextBox1.Text = b
                sites.Button1.PerformClick()
                Assert.Equal(b, App.Settings.SavedPages)
                ClickLink(sites.RichTextBox1, b)
                WaitFor(Function() Shows(main, b))
                sites.Location = New Point(40, 50)
                sites.Close()
                Assert.Equal(New Point(40, 50), App.Settings.Sites_location)
            End Sub)
    End Sub

    <Fact>
    Sub VisitedSitesListsOpensAndClearsOnlyWhenConfirmed()
        Run(Sub()
                Dim a = Page("A"), b = Page("B")
                Dim main = OpenMain(a)
                Visit(main, b)
                main.ToolStripButton10.PerformClick()
                Dim visited = App.MyProject.Forms.VisitedSites
                Assert.Contains(b, visited.RichTextBox1.Text)
                ClickLink(visited.RichTextBox1, a)
                WaitFor(Function() Shows(main, a))
                ' When No is answered, the history must survive unchanged, with each address
                ' followed by a line break.
                Reply = "No"
                visited.Button1.PerformClick()
                Assert.Equal(a & vbNewLine & b & vbNewLine, App.Settings.VisitedPages)
                Reply = "Yes"
                visited.Button1.PerformClick()
                ' Yes must empty the history, its last-visit entry and the box. Their
                ' concatenation is empty only if all three are.
                Assert.Equal("", App.Settings.VisitedPages & App.Settings.VisitedPages_last_visit & visited.RichTextBox1.Text)
                visited.Location = New Point(40, 50)
                visited.Close()
                Assert.Equal(New Point(40, 50), App.Settings.VisitedPages_location)
            End Sub)
    End Sub

    <Fact>
    Sub SettingsShowsAndSavesTheTrayAndClipboardChoices()
        Run(Sub()
                ' Clear_clip is set before anything opens, so the Settings window must load it
                ' checked while the freshly reset Use_tray shows unchecked.
                App.Settings.Clear_clip = True
                Dim main = OpenMain(Page("A"))
                main.ToolStripButton9.PerformClick()
                Dim settings = App.MyProject.Forms.Settings
                Assert.False(settings.CheckBox1.Checked)
                Assert.True(settings.CheckBox2.Checked)
                settings.CheckBox1.Checked = True
                settings.CheckBox2.Checked = False
                settings.Button1.PerformClick()
                Assert.True(App.Settings.Use_tray And App.Settings.On_tray)
                Assert.False(App.Settings.Clear_clip)
                settings.Location = New Point(40, 50)
                settings.Close()
                Assert.Equal(New Point(40, 50), App.Settings.Settings_location)
            End Sub)
    End Sub

    <Fact>
    Sub AboutShowsNameAndVersionAndCloses()
        Run(Sub()
                Dim main = OpenMain(Page("A"))
                main.ToolStripButton14.PerformClick()
                Dim about = App.MyProject.Forms.About
                ' The label must join the product name and a Version line with a line break.
                Assert.Equal("AnimeMaster" & vbNewLine & "Version 1.0.0.0", about.Label1.Text)
                about.Button1.PerformClick()
                Assert.True(about.IsDisposed)
            End Sub)
    End Sub
End Class
