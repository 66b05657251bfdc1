Public Class MainWindowTests
    <Fact>
    Sub StartOpensTheMainWindowOnTheStartPage()
        Run(Sub()
                Dim main = App.MyProject.Forms.AnimeMaster
                main.Show()
                Assert.True(main.ToolStrip1.Visible)
                Assert.Contains(main.WebBrowser1, main.Controls.Cast(Of Control)())
                WaitFor(Function() main.WebBrowser1.Url IsNot Nothing)
                Assert.Equal("http://home.example/start/", main.WebBrowser1.Url.ToString)
            End Sub)
    End Sub
End Class
