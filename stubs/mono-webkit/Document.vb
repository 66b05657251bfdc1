' A stand-in for a browser engine: the page that Engine.vb has loaded, handed out as a
' Mono.WebBrowser.DOM.IDocument through InterfaceProxy. Its address and title are real; the rest of a
' page's document model is not made.
Namespace Mono.WebKit
    Public Class Document
        Public ReadOnly Property Url() As String
        Public ReadOnly Property Title() As String

        Friend Sub New(ByVal url As String, ByVal html As String)
            Me.Url = url
            Dim found = System.Text.RegularExpressions.Regex.Match(html, "<title[^>]*>(.*?)</title>", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
            Title = System.Net.WebUtility.HtmlDecode(found.Groups(1).Value).Trim()
        End Sub
    End Class
End Namespace
