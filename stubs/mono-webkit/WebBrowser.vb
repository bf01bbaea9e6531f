' A stand-in for a browser engine, not a real one: Mono's System.Windows.Forms.WebBrowser loads it as its engine
' when MONO_BROWSER_ENGINE=webkit. It fetches each page over HTTP, reads its <title> and keeps the back/forward
' history, and draws nothing. Only the members that Mono's WebBrowser calls for the program's page jobs do work.
Namespace Mono.WebKit

    ''' <summary>
    ''' The class that Mono asks for by name. Visual Basic can't declare an event whose handler returns a value, as
    ''' IWebBrowser.CreateNewWindow is, so no Visual Basic class can implement IWebBrowser: creating this one gives a
    ''' proxy that answers IWebBrowser and INavigation with the members of an Engine.
    ''' </summary>
    <EngineProxy()>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return New InterfaceProxy(New Engine(), GetType(IWebBrowser)).GetTransparentProxy()
        End Function
    End Class

    ''' <summary>
    ''' Answers each call of a Mono.WebBrowser interface with the public member of its target that has the same name
    ''' and parameter types; keeps the handlers of the events; answers all else with an empty value.
    ''' </summary>
    Public Class InterfaceProxy
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly target As Object
        Private ReadOnly handlers As New Dictionary(Of String, [Delegate])

        Public Sub New(target As Object, type As Type)
            MyBase.New(type)
            Me.target = target
            If TypeOf target Is Engine Then CType(target, Engine).Proxy = Me
        End Sub

        Public Sub Raise(name As String, e As EventArgs)
            If handlers.ContainsKey(name) AndAlso handlers(name) IsNot Nothing Then handlers(name).DynamicInvoke(GetTransparentProxy(), e)
        End Sub

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            If TypeOf msg Is Activation.IConstructionCallMessage Then
                Return Services.EnterpriseServicesHelper.CreateConstructionReturnMessage(msg, GetTransparentProxy())
            End If
            Dim c As IMethodCallMessage = msg
            Dim method As Reflection.MethodInfo = c.MethodBase
            Dim types As Type() = Array.ConvertAll(method.GetParameters(), Function(p) p.ParameterType)
            Dim mine As Reflection.MethodInfo = target.GetType().GetMethod(c.MethodName, types)
            Dim result As Object = Nothing
            Try
                If c.MethodName = "Equals" Then
                    result = c.Args(0) Is GetTransparentProxy()
                ElseIf mine IsNot Nothing Then
                    result = mine.Invoke(target, c.Args)
                ElseIf c.MethodName.StartsWith("add_") Then
                    handlers(c.MethodName.Substring(4)) = [Delegate].Combine(If(handlers.ContainsKey(c.MethodName.Substring(4)), handlers(c.MethodName.Substring(4)), Nothing), c.Args(0))
                ElseIf c.MethodName.StartsWith("remove_") AndAlso handlers.ContainsKey(c.MethodName.Substring(7)) Then
                    handlers(c.MethodName.Substring(7)) = [Delegate].Remove(handlers(c.MethodName.Substring(7)), c.Args(0))
                ElseIf method.ReturnType.IsValueType AndAlso method.ReturnType IsNot GetType(Void) Then
                    result = Activator.CreateInstance(method.ReturnType)
                End If
            Catch ex As Reflection.TargetInvocationException
                Return New ReturnMessage(ex.InnerException, c)
            End Try
            Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
        End Function

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType.IsInterface AndAlso fromType.IsAssignableFrom(GetProxiedType()) Or (fromType Is GetType(INavigation) And TypeOf target Is Engine)
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName
    End Class

    ''' <summary>
    ''' The engine's work behind IWebBrowser and INavigation.
    ''' </summary>
    Public Class Engine
        Public Proxy As InterfaceProxy
        Private control As Control
        Private current As IDocument
        Private ReadOnly history As New List(Of String)
        Private index As Integer = -1
        ' Each load gets a number; a load whose number is no longer the latest (stopped or overtaken) is dropped.
        Private latest As Integer

        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            control = Control.FromHandle(handle)
            Return True
        End Function

        Public ReadOnly Property Navigation As INavigation
            Get
                Return Proxy.GetTransparentProxy()
            End Get
        End Property

        Public ReadOnly Property Document As IDocument
            Get
                Return current
            End Get
        End Property

        Public Sub Go(url As String)
            ' An address without a scheme, such as www.example.org or localhost:8080/a.html, means http://.
            If Not url.Contains("://") Then url = "http://" & url
            history.RemoveRange(index + 1, history.Count - index - 1)
            history.Add(url)
            index = history.Count - 1
            Start(url)
        End Sub

        Public Sub Go(url As String, flags As LoadFlags)
            Go(url)
        End Sub

        Public Function Back() As Boolean
            If index <= 0 Then Return False
            index -= 1
            Start(history(index))
            Return True
        End Function

        Public Function Forward() As Boolean
            If index >= history.Count - 1 Then Return False
            index += 1
            Start(history(index))
            Return True
        End Function

        Public Sub Reload()
            If index >= 0 Then Start(history(index))
        End Sub

        Public Sub Reload(option_ As ReloadOption)
            Reload()
        End Sub

        Public Sub [Stop]()
            Threading.Interlocked.Increment(latest)
            Proxy.Raise("StatusChanged", New StatusChangedEventArgs("Stopped", 0))
            Proxy.Raise("ProgressChanged", New ProgressChangedEventArgs(0, 100))
        End Sub

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return index > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return index < history.Count - 1
            End Get
        End Property

        Public ReadOnly Property HistoryCount As Integer
            Get
                Return history.Count
            End Get
        End Property

        Private Sub Start(url As String)
            Dim load As Integer = Threading.Interlocked.Increment(latest)
            Proxy.Raise("LoadStarted", New LoadStartedEventArgs(url, ""))
            Proxy.Raise("StatusChanged", New StatusChangedEventArgs("Loading " & url, 0))
            Proxy.Raise("ProgressChanged", New ProgressChangedEventArgs(0, 100))
            Threading.ThreadPool.QueueUserWorkItem(Sub() Fetch(url, load))
        End Sub

        ' Runs off the UI thread; what it finds is handed back to the UI thread.
        Private Sub Fetch(url As String, load As Integer)
            Dim reached As String = url
            Dim html As String
            Try
                Using response As Net.WebResponse = Net.WebRequest.Create(url).GetResponse()
                    reached = response.ResponseUri.AbsoluteUri
                    Post(Sub() If load = latest Then Proxy.Raise("ProgressChanged", New ProgressChangedEventArgs(50, 100)))
                    html = New IO.StreamReader(response.GetResponseStream()).ReadToEnd()
                End Using
            Catch ex As System.Exception
                html = "<title>This page could not be shown</title>" & Net.WebUtility.HtmlEncode(url & ": " & ex.Message)
            End Try
            Post(Sub() Finish(reached, html, load))
        End Sub

        Private Sub Finish(reached As String, html As String, load As Integer)
            If load <> latest Then Return
            history(index) = reached
            Dim title As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(html, "<title[^>]*>(.*?)</title>", Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
            current = New InterfaceProxy(New Page(reached, Net.WebUtility.HtmlDecode(title.Groups(1).Value).Trim()), GetType(IDocument)).GetTransparentProxy()
            Proxy.Raise("LoadCommited", New LoadCommitedEventArgs(reached))
            Proxy.Raise("StatusChanged", New StatusChangedEventArgs("Done", 0))
            Proxy.Raise("ProgressChanged", New ProgressChangedEventArgs(100, 100))
            Proxy.Raise("LoadFinished", New LoadFinishedEventArgs(reached))
        End Sub

        Private Sub Post(action As MethodInvoker)
            If Not control.IsDisposed Then control.BeginInvoke(action)
        End Sub
    End Class

    ''' <summary>
    ''' The page that was loaded, behind IDocument: its address and title.
    ''' </summary>
    Public Class Page
        Public Sub New(url As String, title As String)
            Me.Url = url
            Me.Title = title
        End Sub

        Public ReadOnly Property Url As String
        Public Property Title As String
    End Class

End Namespace
