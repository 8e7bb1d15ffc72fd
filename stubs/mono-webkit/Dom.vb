' The DOM of a page loaded by the browser-engine stand-in, over HtmlAgilityPack's nodes. Each
' document, element and collection is a proxy for the Mono.WebBrowser.DOM interface it stands for;
' it answers the members that Mono's HtmlDocument, HtmlElement and HtmlElementCollection call and
' throws NotSupportedException for the rest.
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Text.RegularExpressions
Imports HtmlAgilityPack
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    Friend Class Dom
        Inherits RealProxy

        Private ReadOnly node As HtmlNode
        Private ReadOnly nodes As IEnumerable(Of HtmlNode)

        Private Sub New(ByVal type As Type, ByVal node As HtmlNode, ByVal nodes As IEnumerable(Of HtmlNode))
            MyBase.New(type)
            Me.node = node
            Me.nodes = nodes
        End Sub

        Public Shared Function Document(ByVal root As HtmlNode) As IDocument
            Return CType(New Dom(GetType(IDocument), root, Nothing).GetTransparentProxy(), IDocument)
        End Function

        Private Function Descendants(ByVal match As Func(Of HtmlNode, Boolean)) As IElementCollection
            Return CType(New Dom(GetType(IElementCollection), Nothing, node.Descendants().Where(match).ToList()).GetTransparentProxy(), IElementCollection)
        End Function

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim caller = CType(msg, IMethodCallMessage)
            Dim result As Object
            Select Case caller.MethodName
                Case "GetElementsByTagName"
                    Dim tagName = CStr(caller.InArgs(0))
                    result = Descendants(Function(d) d.Name.Equals(tagName, StringComparison.OrdinalIgnoreCase))
                Case "get_Links"
                    result = Descendants(Function(d) (d.Name = "a" OrElse d.Name = "area") AndAlso d.Attributes.Contains("href"))
                Case "get_InnerText"
                    ' As a browser gives it: entities decoded, runs of white space made one space.
                    result = Regex.Replace(HtmlEntity.DeEntitize(node.InnerText), "[ \t\r\n\f]+", " ").Trim()
                Case "GetAttribute"
                    ' Names are case-insensitive, and "className" is the class attribute, as in IE.
                    Dim name = CStr(caller.InArgs(0))
                    If name.Equals("className", StringComparison.OrdinalIgnoreCase) Then
                        name = "class"
                    End If
                    Dim attribute = node.Attributes.FirstOrDefault(Function(a) a.Name.Equals(name, StringComparison.OrdinalIgnoreCase))
                    result = If(attribute Is Nothing, "", HtmlEntity.DeEntitize(attribute.Value))
                Case "GetEnumerator"
                    result = nodes.Select(Function(n) CType(New Dom(GetType(IElement), n, Nothing).GetTransparentProxy(), IElement)).GetEnumerator()
                Case Else
                    Return New ReturnMessage(New NotSupportedException(caller.MethodName), caller)
            End Select
            Return New ReturnMessage(result, Nothing, 0, caller.LogicalCallContext, caller)
        End Function
    End Class

End Namespace
