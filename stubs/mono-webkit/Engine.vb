' A stand-in for a browser engine: the members of Mono.WebBrowser.IWebBrowser that Mono's WinForms
' WebBrowser calls, reached through InterfaceProxy in WebBrowser.vb. It fetches pages and reports them as
' a browser does, and draws nothing.
Namespace Mono.WebKit
    Public Class Engine
        Private ReadOnly pages As INavigation
        Private handle As IntPtr
        Private page As IDocument

        Public Sub New()
            pages = CType(New InterfaceProxy(GetType(INavigation), New Navigation(Me)).GetTransparentProxy(), INavigation)
        End Sub

        ''' <summary>The WinForms WebBrowser that this engine serves.</summary>
        Friend ReadOnly Property Host() As System.Windows.Forms.WebBrowser
            Get
                Return CType(System.Windows.Forms.Control.FromHandle(handle), System.Windows.Forms.WebBrowser)
            End Get
        End Property

        Friend Sub OnLoadStarted(ByVal url As String)
            RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(url, ""))
        End Sub

        Friend Sub OnLoaded(ByVal url As String, ByVal html As String)
            page = CType(New InterfaceProxy(GetType(IDocument), New Document(url, html)).GetTransparentProxy(), IDocument)
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(url))
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(url))
            ' Mono builds the control's DocumentTitle only when its Document is read after a load.
            Dim unused = Host.Document
        End Sub

        Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
            Me.handle = handle
            Return True
        End Function

        Public ReadOnly Property Navigation() As INavigation
            Get
                Return pages
            End Get
        End Property

        Public ReadOnly Property Document() As IDocument
            Get
                Return page
            End Get
        End Property

        ' The control calls these as it is shown, sized, focused and disposed; there is nothing to draw.
        Public Sub Shutdown()
        End Sub

        Public Sub FocusIn(ByVal focus As FocusOption)
        End Sub

        Public Sub FocusOut()
        End Sub

        Public Sub Activate()
        End Sub

        Public Sub Deactivate()
        End Sub

        Public Sub Resize(ByVal width As Integer, ByVal height As Integer)
        End Sub

        ' The control listens for new windows; this engine opens none.
        Public Sub add_CreateNewWindow(ByVal handler As CreateNewWindowEventHandler)
        End Sub

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler
        Public Event MouseClick As NodeEventHandler
        Public Event Focus As EventHandler
        Public Event Alert As AlertEventHandler
        Public Event ProgressChanged As ProgressChangedEventHandler
        Public Event StatusChanged As StatusChangedEventHandler
        Public Event SecurityChanged As SecurityChangedEventHandler
        Public Event ContextMenuShown As ContextMenuEventHandler
    End Class
End Namespace
