''' <summary>
''' Shows the current clipboard text in an editable box, copies the box text into
''' My.Settings.Clipboard_saved whenever the form closes, and sends clicked links to
''' AnimeMaster.WebBrowser1.
''' </summary>
Public Class Clipboard
    Private Sub Clipboard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Clipboard_saved = RichTextBox1.Text
    End Sub

    Private Sub Clipboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetText returns only text content, so an image or file list on the clipboard leaves the
        ' box empty.
        RichTextBox1.Text = My.Computer.Clipboard.GetText
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        My.Settings.Clipboard_saved = RichTextBox1.Text
        Me.Close()
    End Sub

    Protected Sub Link_Clicked(sender As Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Try
            Call AnimeMaster.WebBrowser1.Navigate(e.LinkText)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
