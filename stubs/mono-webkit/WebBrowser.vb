' Stand-in for the page engine that Mono's WebBrowser control loads when MONO_BROWSER_ENGINE is
' "webkit": the assembly mono-webkit with the type Mono.WebKit.WebBrowser. It is not a renderer
' and draws nothing; Engine.vb and Node.vb do the work that the program's handlers rest on.
' Visual Basic cannot declare IWebBrowser.CreateNewWindow (its delegate returns a value), so the
' Mono.WebBrowser interfaces are answered by the Dispatcher below, which hands each call to the
' public member of the same name on the engine, document or element. A member that they lack
' throws NotSupportedException; adding or removing a handler of an event they never raise does
' nothing.
Namespace Mono.WebKit

    ''' <summary>
    ''' What Mono's control creates: its ProxyAttribute gives back an Engine behind a Dispatcher.
    ''' </summary>
    <EngineProxy()> _
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)> _
    Public Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return CType(New Dispatcher(serverType, New Engine()).GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    Friend Class Dispatcher
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly target As Object

        Friend Sub New(ByVal type As Type, ByVal target As Object)
            MyBase.New(type)
            Me.target = target
        End Sub

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim construction = TryCast(msg, IConstructionCallMessage)
            If construction IsNot Nothing Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(construction, CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim c = CType(msg, IMethodCallMessage)
            Try
                Dim method = target.GetType().GetMethod(c.MethodName, CType(c.MethodSignature, Type()))
                If method IsNot Nothing Then
                    Return New ReturnMessage(method.Invoke(target, c.Args), Nothing, 0, c.LogicalCallContext, c)
                End If
                If c.MethodName.StartsWith("add_") OrElse c.MethodName.StartsWith("remove_") Then
                    Return New ReturnMessage(Nothing, Nothing, 0, c.LogicalCallContext, c)
                End If
                Throw New NotSupportedException(c.MethodName)
            Catch ex As Reflection.TargetInvocationException
                Return New ReturnMessage(ex.InnerException, c)
            Catch ex As System.Exception
                Return New ReturnMessage(ex, c)
            End Try
        End Function

        ''' <summary>The proxy passes for any interface of Mono.WebBrowser.</summary>
        Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType.IsInterface AndAlso fromType.Assembly Is GetType(IWebBrowser).Assembly
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName
    End Class
End Namespace
