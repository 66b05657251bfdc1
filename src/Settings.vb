''' <summary>
''' Edits two stored choices, tray use and clearing the clipboard, through two check boxes that Load
''' fills from My.Settings and the button writes back and saves. That button also copies Use_tray
''' into On_tray. Load restores the window's position, and closing stores it in the settings without
''' calling Save.
''' </summary>
Public Class Settings
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.Use_tray = CheckBox1.Checked
        My.Settings.Clear_clip = CheckBox2.Checked
        My.Settings.On_tray = My.Settings.Use_tray
        My.Settings.Save()
    End Sub

    Private Sub Settings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Settings_location = New System.Drawing.Point(Me.Location.X, Me.Location.Y)
    End Sub

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Checked = My.Settings.Use_tray
        CheckBox2.Checked = My.Settings.Clear_clip
        Me.Location = New Point(My.Settings.Settings_location.X, My.Settings.Settings_location.Y)
    End Sub
End Class
