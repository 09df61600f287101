' Stand-in for the web engine that Mono's WinForms WebBrowser loads when MONO_BROWSER_ENGINE=webkit (assembly
' mono-webkit, class Mono.WebKit.WebBrowser, cast to Mono.WebBrowser.IWebBrowser); without an engine the control's
' Document stays Nothing. It draws nothing and keeps the page as HTML text: Navigate makes a new page (a local file's
' text, else empty) and reports it loaded, Document.Write appends, DocumentText (the root element's OuterHTML) and
' Render replace it; DocumentText and Document.Body.InnerHtml read it back.
' A VB class can't implement IWebBrowser (its CreateNewWindow event has a delegate that returns a value, which VB
' events can't have), so the engine, its page and elements are plain classes with the members the WinForms code
' paths use, and a Stand hands them each interface call; a member they lack answers Nothing / False / 0.
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    ' What Mono creates: the attribute makes "New WebBrowser()" give a Stand for IWebBrowser over an Engine.
    <StandIn> Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    Friend Class StandInAttribute
        Inherits ProxyAttribute
        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Dim s As New Stand(serverType, GetType(IWebBrowser), New Engine())
            ' Mono calls a context-bound proxy's server directly, not through Invoke, when the caller's context is the
            ' proxy's: a new proxy has none, nor has the finalizer thread that disposes an undisposed WebBrowser. A
            ' context of its own sends every call through Invoke.
            GetType(RealProxy).GetField("_targetContext", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(s, New Contexts.Context())
            Return s.GetTransparentProxy()
        End Function
    End Class

    Public Class Engine
        Private ReadOnly page As New Page()
        Private finished As LoadFinishedEventHandler

        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            Return True
        End Function
        Public ReadOnly Property Initialized As Boolean = True
        Public ReadOnly Property Document As Object = Stand.Make(GetType(IDocument), page)
        Public ReadOnly Property Navigation As Object = Stand.Make(GetType(INavigation), Me)
        Public Sub Go(url As String)
            Dim path = If(url.StartsWith("file:", StringComparison.OrdinalIgnoreCase), New Uri(url).LocalPath, url)
            page.Html = If(IO.File.Exists(path), IO.File.ReadAllText(path), "")
            If finished IsNot Nothing Then finished(Me, New LoadFinishedEventArgs(url))
        End Sub
        Public Sub Render(html As String)
            page.Html = html
        End Sub
        Public Sub Render(data As Byte())
            Render(Text.Encoding.UTF8.GetString(data))
        End Sub
        Public Sub Render(html As String, uri As String, contentType As String)
            Render(html)
        End Sub
        Public Sub add_LoadFinished(h As LoadFinishedEventHandler)
            finished = [Delegate].Combine(finished, h)
        End Sub
        Public Sub remove_LoadFinished(h As LoadFinishedEventHandler)
            finished = [Delegate].Remove(finished, h)
        End Sub
    End Class

    ' The page: its whole HTML text.
    Public Class Page
        Friend Html As String = ""
        Public Sub Write(text As String)
            Html &= text
        End Sub
        Public ReadOnly Property DocumentElement As Object
            Get
                Return Stand.Make(GetType(IElement), New Element(Me, "html"))
            End Get
        End Property
        Public ReadOnly Property Body As Object
            Get
                Return Stand.Make(GetType(IElement), New Element(Me, "body"))
            End Get
        End Property
    End Class

    ' The root ("html": the whole text) or the body of a page, read from its text; without the tag the whole text
    ' is the content.
    Public Class Element
        Private ReadOnly page As Page, tag As String
        Friend Sub New(page As Page, tag As String)
            Me.page = page : Me.tag = tag
        End Sub
        Private Function part() As Match
            Return Regex.Match(page.Html, "<" & tag & "\b[^>]*>(.*?)(</" & tag & ">|\z)", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
        End Function
        Public ReadOnly Property InnerHTML As String
            Get
                Dim m = part()
                Return If(m.Success, m.Groups(1).Value, page.Html)
            End Get
        End Property
        ' WinForms' DocumentText reads and sets the root's.
        Public Property OuterHTML As String
            Get
                If tag = "html" Then Return page.Html
                Dim m = part()
                Return If(m.Success, m.Value, "<body>" & page.Html & "</body>")
            End Get
            Set(value As String)
                If tag = "html" Then page.Html = value
            End Set
        End Property
    End Class

    ' Passes the calls made through an interface to the target's public member of the same name and parameter types;
    ' without one it answers Nothing / False / 0 (Equals: the same object).
    Friend Class Stand
        Inherits RealProxy
        Implements IRemotingTypeInfo
        Private ReadOnly face As Type, target As Object

        Friend Sub New(proxied As Type, face As Type, target As Object)
            MyBase.New(proxied)
            Me.face = face : Me.target = target
        End Sub
        Friend Shared Function Make(face As Type, target As Object) As Object
            Return New Stand(face, face, target).GetTransparentProxy()
        End Function
        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName
        Public Function CanCastTo(t As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return t.IsAssignableFrom(face)
        End Function
        Public Overrides Function Invoke(msg As IMessage) As IMessage
            If TypeOf msg Is IConstructionCallMessage Then Return EnterpriseServicesHelper.CreateConstructionReturnMessage(msg, GetTransparentProxy())
            Dim c As IMethodCallMessage = msg, t = CType(c.MethodBase, MethodInfo).ReturnType
            Dim own = target.GetType().GetMethod(c.MethodName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly, Nothing, CType(c.MethodSignature, Type()), Nothing)
            Dim r As Object = Nothing
            If own IsNot Nothing Then
                r = own.Invoke(target, c.Args)
            ElseIf c.MethodName = "Equals" Then
                r = c.Args(0) Is GetTransparentProxy()
            ElseIf t.IsValueType AndAlso t IsNot GetType(Void) Then
                r = Activator.CreateInstance(t)
            End If
            Return New ReturnMessage(r, Nothing, 0, c.LogicalCallContext, c)
        End Function
    End Class
End Namespace
