' A stand-in for a browser engine. Mono's WinForms WebBrowser creates Mono.WebKit.WebBrowser from the
' assembly mono-webkit when MONO_BROWSER_ENGINE=webkit, and takes it as a Mono.WebBrowser.IWebBrowser.
' Visual Basic cannot declare that interface's CreateNewWindow event (its delegate returns a value), so
' the class hands out a proxy of the interface over Engine, as Engine hands out its page and history.
Namespace Mono.WebKit
    <EngineProxy()> _
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)> _
    Public Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return CType(New InterfaceProxy(GetType(IWebBrowser), New Engine()).GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    ''' <summary>
    ''' Passes each call of an interface's member to the target's member of the same name and signature;
    ''' a member that the target lacks throws NotSupportedException.
    ''' </summary>
    Public Class InterfaceProxy
        Inherits RealProxy

        Private ReadOnly target As Object

        Public Sub New(ByVal face As Type, ByVal target As Object)
            MyBase.New(face)
            Me.target = target
        End Sub

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim construction = TryCast(msg, IConstructionCallMessage)
            If construction IsNot Nothing Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(construction, CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim [call] = CType(msg, IMethodCallMessage)
            Dim member = target.GetType().GetMethod([call].MethodName, CType([call].MethodSignature, Type()))
            If member Is Nothing Then Return New ReturnMessage(New NotSupportedException([call].MethodName), [call])
            Try
                Return New ReturnMessage(member.Invoke(target, [call].Args), Nothing, 0, [call].LogicalCallContext, [call])
            Catch ex As System.Reflection.TargetInvocationException
                Return New ReturnMessage(ex.InnerException, [call])
            End Try
        End Function
    End Class
End Namespace
