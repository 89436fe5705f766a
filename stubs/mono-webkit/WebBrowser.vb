' Stand-in for the browser engine, which these machines don't have. Mono's WebBrowser control loads it
' by name when MONO_BROWSER_ENGINE=webkit (the assembly "mono-webkit", beside the exe or on MONO_PATH).
' It renders nothing: it keeps the history, reads each page (a file, or an http address through
' WebRequest and so through http_proxy), shows the address and the page's text in a read-only text
' view, and raises the load events that the control turns into Navigating, Navigated and
' DocumentCompleted. Its other members do nothing.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

''' <summary>
''' Mono.WebBrowser.Manager creates this class by name and casts it to IWebBrowser. Visual Basic can't
''' implement that interface (its CreateNewWindow event has a delegate that returns a value), so the
''' class is made as a proxy whose Engine takes the calls of IWebBrowser, INavigation and IDocument.
''' </summary>
<EngineProxy>
Public Class WebBrowser
    Inherits ContextBoundObject
End Class

Friend Class EngineProxyAttribute
    Inherits ProxyAttribute

    Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
        Return CType(New Engine().GetTransparentProxy(), MarshalByRefObject)
    End Function
End Class

Friend Class Engine
    Inherits RealProxy
    Implements IRemotingTypeInfo

    ''' <summary>The WebBrowser control whose handle Load is given.</summary>
    Private ctlHost As Control
    Private txtView As TextBox
    Private ReadOnly aHistory As New List(Of String)
    Private nIndex As Integer = -1
    ''' <summary>The address of the loaded page, which the document's Url gives.</summary>
    Private sLoaded As String
    Private ReadOnly aHandlers As New Dictionary(Of String, [Delegate])

    Public Sub New()
        MyBase.New(GetType(WebBrowser))
    End Sub

    Public Property TypeName() As String Implements IRemotingTypeInfo.TypeName

    Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
        Return fromType Is GetType(IWebBrowser) OrElse fromType Is GetType(INavigation) OrElse fromType Is GetType(IDocument)
    End Function

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        If TypeOf msg Is IConstructionCallMessage Then
            Return EnterpriseServicesHelper.CreateConstructionReturnMessage(CType(msg, IConstructionCallMessage), CType(GetTransparentProxy(), MarshalByRefObject))
        End If
        Dim oCall = CType(msg, IMethodCallMessage)
        Dim aArgs As Object() = oCall.Args
        Dim sName As String = oCall.MethodName
        Dim oResult As Object = Nothing
        Select Case sName
            Case "Load"
                ctlHost = Control.FromHandle(CType(aArgs(0), IntPtr))
                ' Mono can't call through this proxy on the finalizer thread, where a control that was
                ' never disposed would call Shutdown.
                GC.SuppressFinalize(ctlHost)
                oResult = True
            Case "get_Initialized"
                oResult = ctlHost IsNot Nothing
            Case "get_Navigation"
                oResult = GetTransparentProxy()
            Case "get_Document"
                If sLoaded IsNot Nothing Then oResult = GetTransparentProxy()
            Case "get_Url"
                oResult = sLoaded
            Case "get_CanGoBack"
                oResult = CanGoBack()
            Case "get_CanGoForward"
                oResult = CanGoForward()
            Case "get_HistoryCount"
                oResult = aHistory.Count
            Case "Go"
                If TypeOf aArgs(0) Is String Then
                    ' A new page drops the pages ahead of the current one, as a browser's history does.
                    aHistory.RemoveRange(nIndex + 1, aHistory.Count - nIndex - 1)
                    aHistory.Add(CStr(aArgs(0)))
                    Open(aHistory.Count - 1)
                Else
                    Open(CInt(aArgs(0)) + If(aArgs.Length > 1 AndAlso CBool(aArgs(1)), nIndex, 0))
                End If
            Case "Back"
                oResult = CanGoBack()
                Open(nIndex - 1)
            Case "Forward"
                oResult = CanGoForward()
                Open(nIndex + 1)
            Case Else
                If sName.StartsWith("add_") Then
                    aHandlers(sName.Substring(4)) = [Delegate].Combine(Handler(sName.Substring(4)), CType(aArgs(0), [Delegate]))
                ElseIf sName.StartsWith("remove_") Then
                    aHandlers(sName.Substring(7)) = [Delegate].Remove(Handler(sName.Substring(7)), CType(aArgs(0), [Delegate]))
                Else
                    Dim tReturn As Type = CType(oCall.MethodBase, MethodInfo).ReturnType
                    If tReturn.IsValueType AndAlso tReturn IsNot GetType(Void) Then oResult = Activator.CreateInstance(tReturn)
                End If
        End Select
        Return New ReturnMessage(oResult, Nothing, 0, oCall.LogicalCallContext, oCall)
    End Function

    Private Function CanGoBack() As Boolean
        Return nIndex > 0
    End Function

    Private Function CanGoForward() As Boolean
        Return nIndex < aHistory.Count - 1
    End Function

    Private Function Handler(ByVal sEvent As String) As [Delegate]
        Dim oHandler As [Delegate] = Nothing
        aHandlers.TryGetValue(sEvent, oHandler)
        Return oHandler
    End Function

    Private Sub RaiseLoad(ByVal sEvent As String, ByVal e As EventArgs)
        Dim oHandler As [Delegate] = Handler(sEvent)
        If oHandler IsNot Nothing Then oHandler.DynamicInvoke(GetTransparentProxy(), e)
    End Sub

    ''' <summary>
    ''' Moves to a page of the history. Mono's control never raises CanGoBackChanged or
    ''' CanGoForwardChanged itself, so they are raised here when a step that way appears or goes. The
    ''' page loads once the control's messages run.
    ''' </summary>
    Private Sub Open(ByVal index As Integer)
        If index < 0 OrElse index >= aHistory.Count Then Return
        Dim bBack As Boolean = CanGoBack()
        Dim bForward As Boolean = CanGoForward()
        nIndex = index
        If CanGoBack() <> bBack Then Raise("OnCanGoBackChanged")
        If CanGoForward() <> bForward Then Raise("OnCanGoForwardChanged")
        Dim sUrl As String = New Uri(aHistory(index)).AbsoluteUri
        ctlHost.BeginInvoke(New MethodInvoker(Sub() Show(sUrl)))
    End Sub

    Private Sub Raise(ByVal sMethod As String)
        GetType(System.Windows.Forms.WebBrowser).GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctlHost, New Object() {EventArgs.Empty})
    End Sub

    Private Sub Show(ByVal sUrl As String)
        Dim eStarted As New LoadStartedEventArgs(sUrl, "")
        RaiseLoad("LoadStarted", eStarted)
        If eStarted.Cancel Then Return
        sLoaded = sUrl
        RaiseLoad("LoadCommited", New LoadCommitedEventArgs(sUrl))
        If txtView Is Nothing Then
            txtView = New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
            ctlHost.Controls.Add(txtView)
        End If
        txtView.Text = sUrl & vbCrLf & vbCrLf & ReadText(New Uri(sUrl))
        RaiseLoad("LoadFinished", New LoadFinishedEventArgs(sUrl))
    End Sub

    ''' <summary>The page's text without its tags, one non-blank line a line, or why it couldn't be read.</summary>
    Private Function ReadText(ByVal oUri As Uri) As String
        Dim sPage As String
        Try
            If oUri.IsFile Then
                sPage = File.ReadAllText(oUri.LocalPath)
            Else
                Using oResponse As WebResponse = WebRequest.Create(oUri).GetResponse(), oReader As New StreamReader(oResponse.GetResponseStream())
                    sPage = oReader.ReadToEnd()
                End Using
            End If
        Catch ex As System.Exception
            Return ex.Message
        End Try
        Dim aLines = WebUtility.HtmlDecode(Regex.Replace(sPage, "<[^>]*>", "")).Split(Chr(10)).Select(Function(s) s.Trim())
        Return String.Join(vbCrLf, aLines.Where(Function(s) s <> ""))
    End Function
End Class
