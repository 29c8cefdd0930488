' Stand-in for a browser engine behind Mono's WinForms WebBrowser, which has none here. Mono
' loads it when MONO_BROWSER_ENGINE=webkit (assembly mono-webkit, class Mono.WebKit.WebBrowser)
' and uses it as a Mono.WebBrowser.IWebBrowser. It renders nothing and runs no script:
' Navigation.Go fetches the page with HttpWebRequest (so http_proxy applies), parses it with
' HtmlAgilityPack and raises LoadStarted, LoadCommited and LoadFinished, so that the
' WebBrowser's ReadyState reaches Complete. The document answers GetElementsByTagName,
' GetAttribute, InnerText and the root element's OuterHTML (the page's text).
'
' Visual Basic cannot implement IWebBrowser.CreateNewWindow (an event whose delegate returns a
' value), so each interface is served through a remoting proxy (Forwarder) that hands every call
' to the plain class below of the same member name; a member none of them has throws
' NotSupportedException.

Namespace Mono.WebKit

    <Forwarding>
    Public Class WebBrowser
        Inherits ContextBoundObject

        Public Shared Function CreateEngine() As Object
            Return New Forwarder(New Engine(), GetType(WebBrowser), GetType(Global.Mono.WebBrowser.IWebBrowser), GetType(Global.Mono.WebBrowser.DOM.INavigation)).GetTransparentProxy()
        End Function

    End Class

    ''' <summary>Makes "New WebBrowser" give the forwarding proxy of a new Engine.</summary>
    <AttributeUsage(AttributeTargets.Class)>
    Public Class ForwardingAttribute
        Inherits System.Runtime.Remoting.Proxies.ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return CType(WebBrowser.CreateEngine(), MarshalByRefObject)
        End Function

    End Class

    ''' <summary>
    ''' Serves the given interfaces from target: each call goes to target's public member of the
    ''' same name and parameter types.
    ''' </summary>
    Public Class Forwarder
        Inherits System.Runtime.Remoting.Proxies.RealProxy
        Implements System.Runtime.Remoting.IRemotingTypeInfo

        Private ReadOnly target As Object
        Private ReadOnly served() As Type

        Public Sub New(ByVal target As Object, ByVal proxyType As Type, ByVal ParamArray served() As Type)
            MyBase.New(proxyType)
            Me.target = target
            Me.served = served
        End Sub

        Public Shared Function Serve(Of T)(ByVal target As Object) As T
            If target Is Nothing Then Return Nothing
            Return CType(New Forwarder(target, GetType(T)).GetTransparentProxy(), T)
        End Function

        Public Overrides Function Invoke(ByVal message As System.Runtime.Remoting.Messaging.IMessage) As System.Runtime.Remoting.Messaging.IMessage
            ' "New WebBrowser" runs its constructor through the proxy; the engine is ready.
            If TypeOf message Is System.Runtime.Remoting.Activation.IConstructionCallMessage Then
                Return System.Runtime.Remoting.Services.EnterpriseServicesHelper.CreateConstructionReturnMessage(CType(message, System.Runtime.Remoting.Activation.IConstructionCallMessage), CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim c As System.Runtime.Remoting.Messaging.IMethodCallMessage = CType(message, System.Runtime.Remoting.Messaging.IMethodCallMessage)
            ' The WebBrowser that wires its handlers here would, when finalized as Mono shuts
            ' down, call Shutdown through this proxy, which Mono can no longer do then. The engine
            ' holds nothing to free, so that finalizer is skipped.
            If c.MethodName.StartsWith("add_") AndAlso CType(c.Args(0), [Delegate]).Target IsNot Nothing Then
                GC.SuppressFinalize(CType(c.Args(0), [Delegate]).Target)
            End If
            Dim types() As Type = Array.ConvertAll(CType(c.MethodBase, System.Reflection.MethodInfo).GetParameters(), Function(p) p.ParameterType)
            Dim method As System.Reflection.MethodInfo = target.GetType().GetMethod(c.MethodName, types)
            Try
                ' Handlers of events that never happen here are taken and dropped.
                If method Is Nothing AndAlso (c.MethodName.StartsWith("add_") OrElse c.MethodName.StartsWith("remove_")) Then
                    Return New System.Runtime.Remoting.Messaging.ReturnMessage(Nothing, Nothing, 0, c.LogicalCallContext, c)
                End If
                If method Is Nothing Then Throw New NotSupportedException(c.MethodName)
                Return New System.Runtime.Remoting.Messaging.ReturnMessage(method.Invoke(target, c.Args), Nothing, 0, c.LogicalCallContext, c)
            Catch ex As System.Reflection.TargetInvocationException
                Return New System.Runtime.Remoting.Messaging.ReturnMessage(ex.InnerException, c)
            Catch ex As Exception
                Return New System.Runtime.Remoting.Messaging.ReturnMessage(ex, c)
            End Try
        End Function

        Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements System.Runtime.Remoting.IRemotingTypeInfo.CanCastTo
            Return Array.Exists(served, Function(t) fromType.IsAssignableFrom(t)) OrElse fromType.IsInstanceOfType(target)
        End Function

        Public Property TypeName As String Implements System.Runtime.Remoting.IRemotingTypeInfo.TypeName
    End Class

    ''' <summary>The engine: navigation and the load events.</summary>
    Public Class Engine

        Private page As Document

        Public Event LoadStarted As Global.Mono.WebBrowser.LoadStartedEventHandler
        Public Event LoadCommited As Global.Mono.WebBrowser.LoadCommitedEventHandler
        Public Event LoadFinished As Global.Mono.WebBrowser.LoadFinishedEventHandler

        Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
            Return True
        End Function

        Public ReadOnly Property Initialized As Boolean
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property Document As Global.Mono.WebBrowser.DOM.IDocument
            Get
                Return Forwarder.Serve(Of Global.Mono.WebBrowser.DOM.IDocument)(page)
            End Get
        End Property

        Public ReadOnly Property Navigation As Global.Mono.WebBrowser.DOM.INavigation
            Get
                Return Forwarder.Serve(Of Global.Mono.WebBrowser.DOM.INavigation)(Me)
            End Get
        End Property

        Public Sub Go(ByVal url As String)
            RaiseEvent LoadStarted(Me, New Global.Mono.WebBrowser.LoadStartedEventArgs(url, ""))
            page = New Document(url, Fetch(url))
            RaiseEvent LoadCommited(Me, New Global.Mono.WebBrowser.LoadCommitedEventArgs(url))
            RaiseEvent LoadFinished(Me, New Global.Mono.WebBrowser.LoadFinishedEventArgs(url))
        End Sub

        ' The WebBrowser reloads when it is enabled or disabled, also before any page.
        Public Sub Reload(ByVal options As Global.Mono.WebBrowser.ReloadOption)
            If page IsNot Nothing Then Go(page.Url)
        End Sub

        ' The page's text; a page that cannot be fetched gives the error page's text, or none.
        Private Shared Function Fetch(ByVal url As String) As String
            Try
                Using response As System.Net.WebResponse = System.Net.WebRequest.Create(url).GetResponse(), reader As New System.IO.StreamReader(response.GetResponseStream())
                    Return reader.ReadToEnd()
                End Using
            Catch ex As System.Net.WebException When ex.Response IsNot Nothing
                Using reader As New System.IO.StreamReader(ex.Response.GetResponseStream())
                    Return reader.ReadToEnd()
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ' The WebBrowser wires and unwires these, and sizes and focuses the engine; there is
        ' nothing to draw and no script to run.
        Public Sub ExecuteScript(ByVal script As String)
        End Sub

        Public Sub Resize(ByVal width As Integer, ByVal height As Integer)
        End Sub

        Public Sub Shutdown()
        End Sub

        Public Sub Activate()
        End Sub

        Public Sub Deactivate()
        End Sub

        Public Sub FocusIn(ByVal focus As Global.Mono.WebBrowser.FocusOption)
        End Sub

        Public Sub FocusOut()
        End Sub

    End Class

    ''' <summary>A loaded page: its address, its text and its parsed elements.</summary>
    Public Class Document

        Public ReadOnly Url As String
        Private ReadOnly text As String
        Private ReadOnly parsed As New HtmlAgilityPack.HtmlDocument()

        Public Sub New(ByVal url As String, ByVal text As String)
            Me.Url = url
            Me.text = text
            parsed.LoadHtml(text)
        End Sub

        Public Function GetElementsByTagName(ByVal name As String) As Global.Mono.WebBrowser.DOM.IElementCollection
            Return Elements.Serve(parsed.DocumentNode.Descendants(name.ToLower()))
        End Function

        Public ReadOnly Property DocumentElement As Global.Mono.WebBrowser.DOM.IElement
            Get
                Return Forwarder.Serve(Of Global.Mono.WebBrowser.DOM.IElement)(New Element(parsed.DocumentNode, text))
            End Get
        End Property

    End Class

    Public Class Element

        Private ReadOnly node As HtmlAgilityPack.HtmlNode
        Private ReadOnly pageText As String

        Public Sub New(ByVal node As HtmlAgilityPack.HtmlNode, Optional ByVal pageText As String = Nothing)
            Me.node = node
            Me.pageText = pageText
        End Sub

        ''' <summary>The attribute's value, "" when it is absent; names in any case.</summary>
        Public Function GetAttribute(ByVal name As String) As String
            Return System.Net.WebUtility.HtmlDecode(node.GetAttributeValue(name.ToLower(), ""))
        End Function

        Public ReadOnly Property InnerText As String
            Get
                Return System.Net.WebUtility.HtmlDecode(node.InnerText)
            End Get
        End Property

        ''' <summary>The root element's is the page's text, as the server sent it.</summary>
        Public ReadOnly Property OuterHTML As String
            Get
                Return If(pageText, node.OuterHtml)
            End Get
        End Property

        Public ReadOnly Property TagName As String
            Get
                Return node.Name.ToUpper()
            End Get
        End Property

        Public Function GetElementsByTagName(ByVal name As String) As Global.Mono.WebBrowser.DOM.IElementCollection
            Return Elements.Serve(node.Descendants(name.ToLower()))
        End Function

    End Class

    ''' <summary>A list of elements, as the WebBrowser's HtmlElementCollection reads it.</summary>
    Public Class Elements
        Inherits System.Collections.ArrayList

        Public Shared Function Serve(ByVal nodes As IEnumerable(Of HtmlAgilityPack.HtmlNode)) As Global.Mono.WebBrowser.DOM.IElementCollection
            Dim list As New Elements()
            For Each node As HtmlAgilityPack.HtmlNode In nodes
                list.Add(Forwarder.Serve(Of Global.Mono.WebBrowser.DOM.IElement)(New Element(node)))
            Next
            Return CType(New Forwarder(list, GetType(Global.Mono.WebBrowser.DOM.IElementCollection)).GetTransparentProxy(), Global.Mono.WebBrowser.DOM.IElementCollection)
        End Function

    End Class

End Namespace
