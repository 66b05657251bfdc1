''' <summary>
''' Keeps a user-edited list of site addresses in My.Settings.SavedPages and shows it in a rich text
''' box whose links open in the main window's browser. A failed navigation is reported with the
''' exception's message. Adding appends the address held in TMPtext_Sites between two line breaks,
''' so an empty list plus address a becomes newline, a, newline. An empty TMPtext_Sites only shows a
''' message. The edit button toggles the box between read-only and editable, and only the switch
''' back to read-only overwrites SavedPages with the box's text and saves. Load restores the
''' window's position and closing stores it.
''' </summary>
Public Class Sites
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The address comes from the page menu's "Copy URL to site management".
        If My.Settings.TMPtext_Sites = "" Then
            MsgBox("Nothing copied. Use ""Copy URL to site management"" on a page first.", vbInformation)
        Else
            My.Settings.SavedPages = My.Settings.SavedPages & vbNewLine & My.Settings.TMPtext_Sites & vbNewLine
            RichTextBox1.Text = My.Settings.SavedPages
            Label1.Text = "Site added!"
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If RichTextBox1.ReadOnly Then
            RichTextBox1.ReadOnly = False
            Button1.Text = "Done"
            Label1.Text = "Editing..."
        Else
            RichTextBox1.ReadOnly = True
            Button1.Text = "Edit"
            My.Settings.SavedPages = RichTextBox1.Text
            My.Settings.Save()
            Label1.Text = "Done editing..."
        End If
    End Sub

    Private Sub Sites_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Sites_location = New System.Drawing.Point(Me.Location.X, Me.Location.Y)
    End Sub

    Private Sub Sites_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.Text = My.Settings.SavedPages
        Me.Location = New Point(My.Settings.Sites_location.X, My.Settings.Sites_location.Y)
    End Sub

    Protected Sub Link_Clicked(sender As Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Try
            Call AnimeMaster.WebBrowser1.Navigate(e.LinkText)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
