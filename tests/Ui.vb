Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Every window lives on one thread, as in the program; each test's body runs there with the settings
''' reset, and the windows it left open are disposed after it.
''' </summary>
Friend Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)()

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
                     Try
                         App.Settings.Reset()
                         body()
                     Catch ex As Exception
                         failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                     Finally
                         For Each window In Application.OpenForms.Cast(Of Form)().ToList()
                             window.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Lets the windows work until the condition holds; fails after ten seconds.</summary>
    Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do Until condition()
            If DateTime.Now > deadline Then Throw New TimeoutException("The windows did not get there.")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Does the act, answers the message box that it shows with the button given, and gives back its text.</summary>
    Function Answer(button As String, act As Action) As String
        Dim message As String = Nothing
        Dim timer As New System.Windows.Forms.Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                   If box Is Nothing Then Return
                                   timer.Stop()
                                   message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                   box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
                               End Sub
        timer.Start()
        act()
        timer.Dispose()
        If message Is Nothing Then Throw New InvalidOperationException("No message box was shown.")
        Return message
    End Function
End Module
