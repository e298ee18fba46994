' Stand-in for Mono.WebKit.WebBrowser, the engine object (Mono.WebBrowser.IWebBrowser) that
' Mono.WebBrowser.Manager creates when MONO_BROWSER_ENGINE=webkit. Visual Basic cannot implement
' IWebBrowser itself (its CreateNewWindow event has a delegate that returns a value), so creating
' this class gives a proxy that takes the IWebBrowser calls and hands each to the PageEngine member
' of the same name; a member PageEngine does not have does nothing.

Namespace Mono.WebKit

    <EngineProxy>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return CType(New EngineProxy(serverType).GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    Public Class EngineProxy
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly engine As New PageEngine()

        Public Sub New(ByVal serverType As Type)
            MyBase.New(serverType)
        End Sub

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim construction As IConstructionCallMessage = TryCast(msg, IConstructionCallMessage)
            If construction IsNot Nothing Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(construction, CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim method As IMethodCallMessage = CType(msg, IMethodCallMessage)
            Dim target As System.Reflection.MethodInfo = GetType(PageEngine).GetMethod(method.MethodName, CType(method.MethodSignature, Type()))
            Dim result As Object = Nothing
            Try
                If target IsNot Nothing Then
                    result = target.Invoke(engine, method.Args)
                Else
                    Dim returnType As Type = CType(method.MethodBase, System.Reflection.MethodInfo).ReturnType
                    If returnType.IsValueType AndAlso returnType IsNot GetType(Void) Then result = Activator.CreateInstance(returnType)
                End If
            Catch ex As System.Reflection.TargetInvocationException
                Return New ReturnMessage(ex.InnerException, method)
            End Try
            Return New ReturnMessage(result, Nothing, 0, method.LogicalCallContext, method)
        End Function

        ''' <summary>The proxy passes for a Mono.WebBrowser.IWebBrowser.</summary>
        Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return True
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName
    End Class

End Namespace
