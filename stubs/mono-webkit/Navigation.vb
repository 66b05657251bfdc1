' A stand-in for a browser engine: the pages that Engine.vb visits, fetched through System.Net, and
' their history; handed out as a Mono.WebBrowser.DOM.INavigation through InterfaceProxy.
Namespace Mono.WebKit
    Public Class Navigation

        Private ReadOnly browser As Engine
        Private ReadOnly history As New List(Of String)
        Private index As Integer = -1
        ' Each load gets a number; a load whose number is no longer this one was stopped or overtaken.
        Private loading As Integer

        Friend Sub New(ByVal browser As Engine)
            Me.browser = browser
        End Sub

        ''' <summary>Starts a load of url; position is its place in the history, or -1 for a new page.</summary>
        Private Sub Open(ByVal url As String, ByVal position As Integer)
            loading += 1
            Dim load As Integer = loading
            Dim host = browser.Host
            browser.OnLoadStarted(url)
            System.Threading.Tasks.Task.Run(
                Sub()
                    Dim html As String = Fetch(url)
                    host.BeginInvoke(New Action(Sub() Arrive(load, url, html, position)))
                End Sub)
        End Sub

        Private Sub Arrive(ByVal load As Integer, ByVal url As String, ByVal html As String, ByVal position As Integer)
            If load <> loading Then Return
            If position < 0 Then
                history.RemoveRange(index + 1, history.Count - index - 1)
                history.Add(url)
                index = history.Count - 1
            Else
                index = position
            End If
            browser.OnLoaded(url, html)
        End Sub

        Private Shared Function Fetch(ByVal url As String) As String
            Try
                Using client As New System.Net.WebClient()
                    Return client.DownloadString(url)
                End Using
            Catch ex As System.Exception
                ' A page that cannot be had still completes, as a browser's error page does.
                Return ""
            End Try
        End Function

        Public Sub Go(ByVal url As String)
            Dim parsed As Uri = Nothing
            If Not Uri.TryCreate(url, UriKind.Absolute, parsed) Then url = "http://" & url
            Open(url, -1)
        End Sub

        Public ReadOnly Property CanGoBack() As Boolean
            Get
                Return index > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward() As Boolean
            Get
                Return index < history.Count - 1
            End Get
        End Property

        Public Function Back() As Boolean
            If Not CanGoBack Then Return False
            Open(history(index - 1), index - 1)
            Return True
        End Function

        Public Function Forward() As Boolean
            If Not CanGoForward Then Return False
            Open(history(index + 1), index + 1)
            Return True
        End Function

        Public Sub Reload(ByVal [option] As ReloadOption)
            If index >= 0 Then Open(history(index), index)
        End Sub

        Public Sub [Stop]()
            loading += 1
        End Sub
    End Class
End Namespace
