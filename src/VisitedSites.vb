''' <summary>
''' Shows the visited-pages history from My.Settings.VisitedPages in a rich text box whose links
''' open in the main window's browser, and reports a navigation exception in a message box. Clearing
''' asks for confirmation. Only on Yes does it empty the box, VisitedPages and
''' VisitedPages_last_visit and save. Load restores the window's position and closing stores it.
''' </summary>
Public Class VisitedSites
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MsgBox("Are you sure you want to clear the visited sites?", vbYesNo, "Please confirm") = Microsoft.VisualBasic.MsgBoxResult.Yes Then
            RichTextBox1.Text = ""
            My.Settings.VisitedPages = ""
            My.Settings.VisitedPages_last_visit = ""
            My.Settings.Save()
        End If
    End Sub

    Private Sub VisitedSites_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.VisitedPages_location = New System.Drawing.Point(Me.Location.X, Me.Location.Y)
    End Sub

    Private Sub VisitedSites_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.Text = My.Settings.VisitedPages
        Me.Location = New Point(My.Settings.VisitedPages_location.X, My.Settings.VisitedPages_location.Y)
    End Sub

    Protected Sub Link_Clicked(sender As Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Try
            Call AnimeMaster.WebBrowser1.Navigate(e.LinkText)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
