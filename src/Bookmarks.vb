''' <summary>
''' Manages a bookmark list kept as plain text in RichTextBox1 and mirrored into
''' My.Settings.Bookmarks, so the box and the setting are meant to hold the same text. Adding
''' appends the current title and URL of AnimeMaster.WebBrowser1, the edit button toggles ReadOnly,
''' and delete clears both copies. Loading restores the text and the saved window position, and
''' clicked links navigate that same browser.
''' </summary>
Public Class Bookmarks
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MsgBox("Are you sure you want to delete your bookmarks?", vbYesNo, "Please confirm") = Microsoft.VisualBasic.MsgBoxResult.Yes Then
            ' Reports no data only when both the box and the stored setting are empty; otherwise
            ' both are cleared.
            If RichTextBox1.Text = "" And My.Settings.Bookmarks = "" Then
                MsgBox("No data.", vbInformation)
            Else
                RichTextBox1.Text = ""
                My.Settings.Bookmarks = ""
                Label1.Text = "Deleted bookmarks..."
                My.Settings.Save()
                My.Settings.Reload()
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim title As String
        title = AnimeMaster.WebBrowser1.DocumentTitle
        Dim link = AnimeMaster.WebBrowser1.Url.ToString
        ' Title and link are checked separately, so a page counts as stored when both strings
        ' occur anywhere in the text, even in different entries.
        If RichTextBox1.Text.Contains(title) And RichTextBox1.Text.Contains(link) And My.Settings.Bookmarks.Contains(title) And My.Settings.Bookmarks.Contains(link) Then
            Label1.Text = "Already in stock..."
        Else
            MsgBox(title & " with the following address:  " & link & " was added to your bookmark.", MsgBoxStyle.Information)
            Label1.Text = "New page in stock!"
            ' Starting from an empty box, one add gives a blank line, then the title line, then
            ' the link line.
            RichTextBox1.Text = RichTextBox1.Text + vbNewLine + title + vbNewLine + link + vbNewLine
            My.Settings.Bookmarks = RichTextBox1.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If RichTextBox1.ReadOnly Then
            RichTextBox1.ReadOnly = False
            Button1.Text = "Done"
            ' Entering edit mode saves the text as it stands before editing.
            My.Settings.Bookmarks = RichTextBox1.Text
            My.Settings.Save()
            Label1.Text = "Editing..."
        Else
            RichTextBox1.ReadOnly = True
            Button1.Text = "Edit"
            My.Settings.Bookmarks = RichTextBox1.Text
            Label1.Text = "Done editing..."
        End If
    End Sub

    Private Sub Bookmarks_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Read back in Bookmarks_Load to reopen the form at the same spot.
        My.Settings.Bookmarks_location = New System.Drawing.Point(Me.Location.X, Me.Location.Y)
    End Sub

    Private Sub Bookmarks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("No internet...", vbExclamation)
            Me.Close()
        Else
            RichTextBox1.Text = My.Settings.Bookmarks
            Me.Location = New Point(My.Settings.Bookmarks_location.X, My.Settings.Bookmarks_location.Y)
            If My.Settings.Bookmarks = "" Or RichTextBox1.Text = "" Then Label1.Text = "Add a page. :)"
        End If
    End Sub

    Protected Sub Link_Clicked(sender As Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Try
            ' LinkText is the URL the box detected in its text; navigation errors are shown to the
            ' user instead of propagating.
            Call AnimeMaster.WebBrowser1.Navigate(e.LinkText)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
