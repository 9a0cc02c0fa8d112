' A plain stand-in for a browser engine, not a browser: a renderer is not rebuilt and no page is
' drawn. Mono's System.Windows.Forms.WebBrowser has no engine on this machine (no Gecko); with
' MONO_BROWSER_ENGINE=webkit, Mono.WebBrowser.Manager loads the assembly "mono-webkit" from the
' program's folder, creates Mono.WebKit.WebBrowser and uses it as its Mono.WebBrowser.IWebBrowser.
' This lets AutoLogger's code run under Mono.
'
' Visual Basic cannot implement IWebBrowser itself: its CreateNewWindow event has a delegate that
' returns a value, which VB does not allow in an event. So creating WebBrowser (a
' ContextBoundObject) yields, through EngineProxyAttribute, a transparent proxy that answers as
' IWebBrowser and forwards each call to an Engine (Engine.vb) by member name.
Imports System.Reflection
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services

Namespace Mono.WebKit

    <EngineProxy>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Friend Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return DirectCast(New EngineProxy().GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    Friend Class EngineProxy
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly target As New Engine()

        Public Sub New()
            MyBase.New(GetType(WebBrowser))
            target.Sender = GetTransparentProxy()
        End Sub

        Public Property TypeName As String = GetType(WebBrowser).FullName Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType.IsAssignableFrom(GetType(WebBrowser)) OrElse fromType Is GetType(Global.Mono.WebBrowser.IWebBrowser)
        End Function

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            Dim ctor = TryCast(msg, IConstructionCallMessage)
            If ctor IsNot Nothing Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(ctor, DirectCast(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim c = DirectCast(msg, IMethodCallMessage)
            Try
                Dim name = c.MethodName
                If name.StartsWith("add_") OrElse name.StartsWith("remove_") Then
                    target.Subscribe(name.Substring(name.IndexOf("_"c) + 1), DirectCast(c.Args(0), [Delegate]), name.StartsWith("add_"))
                    Return New ReturnMessage(Nothing, Nothing, 0, c.LogicalCallContext, c)
                End If
                Dim types = Array.ConvertAll(DirectCast(c.MethodBase, MethodBase).GetParameters(), Function(p) p.ParameterType)
                Dim m = GetType(Engine).GetMethod(name, types)
                Return New ReturnMessage(m.Invoke(target, c.Args), Nothing, 0, c.LogicalCallContext, c)
            Catch ex As TargetInvocationException
                Return New ReturnMessage(ex.InnerException, c)
            Catch ex As System.Exception
                Return New ReturnMessage(ex, c)
            End Try
        End Function
    End Class

End Namespace
