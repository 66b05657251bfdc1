Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Every window lives on one thread, as in the program; each test's body runs there with the settings
''' reset, and the windows it left open are disposed after it. Each message box shown is answered with
''' the button named in Reply (else its first) and its text is kept in Messages.
''' </summary>
Friend Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)()
    Friend ReadOnly Messages As New List(Of String)
    Friend Reply As String
    Private ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    Sub New()
        Dim owner As New Thread(Sub()
                                    For Each item In work.GetConsumingEnumerable()
                                        item()
                                    Next
                                End Sub)
        owner.IsBackground = True
        owner.SetApartmentState(ApartmentState.STA)
        owner.Start()
    End Sub

    Sub Run(body As Action)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Dim answering As New System.Windows.Forms.Timer() With {.Interval = 50}
                     AddHandler answering.Tick, AddressOf AnswerMessageBox
                     Try
                         App.Settings.Reset()
                         Messages.Clear()
                         Reply = "OK"
                         answering.Start()
                         body()
                     Catch ex As Exception
                         failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                     Finally
                         answering.Dispose()
                         For Each window In Application.OpenForms.Cast(Of Form)().ToList()
                             window.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub AnswerMessageBox(sender As Object, e As EventArgs)
        Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
        If box Is Nothing Then Return
        Messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
        Dim buttons = box.Controls.OfType(Of Button)()
        Dim button = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Reply), buttons.First())
        button.PerformClick()
    End Sub

    ''' <summary>Lets the windows work until the condition holds; fails after ten seconds.</summary>
    Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do Until condition()
            If DateTime.Now > deadline Then Throw New TimeoutException("The windows did not get there.")
            Pump(10)
        Loop
    End Sub

    Sub Pump(milliseconds As Integer)
        Application.DoEvents()
        Thread.Sleep(milliseconds)
        Application.DoEvents()
    End Sub

    ''' <summary>Writes a page with the title given and gives back its file address.</summary>
    Function Page(title As String) As String
        Dim path = IO.Path.Combine(folder, title & ".html")
        IO.File.WriteAllText(path, "<html><head><title>" & title & "</title></head><body>" & title & "</body></html>")
        Return New Uri(path).AbsoluteUri
    End Function

    ''' <summary>Opens the main window as the program does, on the page given as the last one visited.</summary>
    Function OpenMain(url As String) As Global.AnimeMaster.AnimeMaster
        App.Settings.VisitedPages = url
        App.Settings.VisitedPages_last_visit = url
        Dim main = App.MyProject.Forms.AnimeMaster
        main.Show()
        WaitFor(Function() Shows(main, url))
        Return main
    End Function

    Sub Visit(main As Global.AnimeMaster.AnimeMaster, url As String)
        main.WebBrowser1.Navigate(url)
        WaitFor(Function() Shows(main, url))
    End Sub

    ''' <summary>Whether the page has arrived in the main browser and the loading button is hidden again.</summary>
    Function Shows(main As Global.AnimeMaster.AnimeMaster, url As String) As Boolean
        Return main.WebBrowser1.Url IsNot Nothing AndAlso main.WebBrowser1.Url.ToString = url AndAlso Not main.ToolStripButton12.Available
    End Function

    ''' <summary>Raises a control's or component's event through its own On... method, as a user's action does.</summary>
    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Sub Press(main As Global.AnimeMaster.AnimeMaster, keys As Keys)
        Raise(main.WebBrowser1, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(keys))
    End Sub
End Module
