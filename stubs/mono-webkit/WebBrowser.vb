' Stand-in for the browser engine of Mono's WebBrowser control, which has none on Debian (a
' renderer is not rebuilt here: this one draws nothing). Mono loads it when MONO_BROWSER_ENGINE=webkit
' and the assembly mono-webkit is in MONO_PATH or beside the program. Navigation.Go fetches the page
' with WebClient (so http_proxy applies), parses it with HtmlAgilityPack and raises LoadFinished on
' the window's thread; a load that fails raises nothing. Navigation.Stop cancels a load in progress.
' Resize and Reload, which Mono's WebBrowser calls when it is resized or hidden, do nothing; the
' members it does not call throw NotSupportedException.
Imports System.Net
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    ' Visual Basic cannot declare IWebBrowser.CreateNewWindow, an event whose handler returns a
    ' value, so no class of it can implement IWebBrowser: creating a WebBrowser gives the proxy of
    ' an Engine instead, which Mono's WebBrowser uses as its IWebBrowser and INavigation.
    <Engine()>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Friend Class EngineAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return CType(New Engine(serverType).GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    Friend Class Engine
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private loaded As IDocument
        Private client As WebClient
        Private loadFinished As LoadFinishedEventHandler

        Public Sub New(ByVal serverType As Type)
            MyBase.New(serverType)
        End Sub

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType Is GetType(IWebBrowser) OrElse fromType Is GetType(INavigation)
        End Function

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            If TypeOf msg Is IConstructionCallMessage Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(CType(msg, IConstructionCallMessage), CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim caller = CType(msg, IMethodCallMessage)
            Dim result As Object = Nothing
            Select Case caller.MethodName
                Case "Load"
                    result = True
                Case "get_Navigation"
                    result = GetTransparentProxy()
                Case "get_Document"
                    result = loaded
                Case "add_LoadFinished"
                    loadFinished = CType([Delegate].Combine(loadFinished, caller.GetArg(0)), LoadFinishedEventHandler)
                Case "Go"
                    Go(CStr(caller.GetArg(0)))
                Case "Stop", "Shutdown"
                    [Stop]()
                Case "Resize", "Reload"
                Case Else
                    ' The other events are subscribed to, but never raised.
                    If Not caller.MethodName.StartsWith("add_") Then
                        Return New ReturnMessage(New NotSupportedException(caller.MethodName), caller)
                    End If
            End Select
            Return New ReturnMessage(result, Nothing, 0, caller.LogicalCallContext, caller)
        End Function

        Private Sub Go(ByVal url As String)
            [Stop]()
            client = New WebClient() With {.Encoding = Text.Encoding.UTF8}
            AddHandler client.DownloadStringCompleted, AddressOf Downloaded
            client.DownloadStringAsync(New Uri(url), url)
        End Sub

        ' WebClient raises this on the thread that called Go, the window's.
        Private Sub Downloaded(ByVal sender As Object, ByVal e As DownloadStringCompletedEventArgs)
            If sender IsNot client OrElse e.Cancelled OrElse e.Error IsNot Nothing Then
                Return
            End If
            client = Nothing
            Dim page As New HtmlAgilityPack.HtmlDocument()
            page.LoadHtml(e.Result)
            loaded = Dom.Document(page.DocumentNode)
            If loadFinished IsNot Nothing Then
                loadFinished(GetTransparentProxy(), New LoadFinishedEventArgs(CStr(e.UserState)))
            End If
        End Sub

        Private Sub [Stop]()
            If client IsNot Nothing Then
                client.CancelAsync()
                client = Nothing
            End If
        End Sub
    End Class

End Namespace
