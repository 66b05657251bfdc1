''' <summary>
''' Opens on the main browser's current address. Its button stores the edited address in Saved_URL,
''' sends the main browser there and closes, but with an empty box it only warns and stays open.
''' </summary>
Public Class URL_Edit
    Private Sub URL_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = AnimeMaster.WebBrowser1.Url.ToString
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MsgBox("Please enter an address.", vbExclamation)
        Else
            My.Settings.Saved_URL = TextBox1.Text
            AnimeMaster.WebBrowser1.Navigate(My.Settings.Saved_URL)
            Me.Close()
        End If
    End Sub
End Class
