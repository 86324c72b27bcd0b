' Stand-in web engine for Mono's WebBrowser control, which has no engine on this system. Mono
' loads it, as Mono.WebKit.WebBrowser from the assembly mono-webkit (stubs/mono-webkit), when
' MONO_BROWSER_ENGINE=webkit. It keeps the history and fetches each page over HTTP with WebClient
' (through the proxy that the environment sets), and raises the load events that the control turns
' into Navigating, Navigated, ProgressChanged and DocumentCompleted. It draws nothing; every member
' that the control does not need does nothing.

''' <summary>
''' The engine's members of Mono.WebBrowser.IWebBrowser, which Mono.WebKit.WebBrowser implements
''' with them.
''' </summary>
Public Class Engine

    Private ReadOnly entries As History
    Private ReadOnly page As Page
    ' The fetch in progress, or Nothing. A fetch that is no longer this one raises nothing more.
    Private client As WebClient

    Public Sub New()
        entries = New History(Me)
        page = New Page(entries)
    End Sub

    Public Event LoadStarted As LoadStartedEventHandler
    Public Event LoadCommited As LoadCommitedEventHandler
    Public Event ProgressChanged As ProgressChangedEventHandler
    Public Event LoadFinished As LoadFinishedEventHandler

    ''' <summary>
    ''' The stub returns True without creating anything for the handle or size, where a real engine
    ''' sets up its view on the given window there.
    ''' </summary>
    Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
        Return True
    End Function

    Public ReadOnly Property Navigation As INavigation
        Get
            Return entries
        End Get
    End Property

    Public ReadOnly Property Document As IDocument
        Get
            Return page
        End Get
    End Property

    ''' <summary>
    ''' Loads an address: LoadStarted and LoadCommited at once, then ProgressChanged as the data
    ''' comes, and LoadFinished when the fetch ends, whether the page came or not.
    ''' </summary>
    Friend Sub Fetch(ByVal address As String)
        StopFetch()
        Dim loading As New WebClient
        client = loading
        RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(address, Nothing))
        RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(address))
        AddHandler loading.DownloadProgressChanged,
            Sub(sender As Object, e As DownloadProgressChangedEventArgs)
                If loading IsNot client Then Return
                ' Without a length the bytes received stand for it, so the maximum is never negative.
                Dim length As Long = If(e.TotalBytesToReceive < 0, e.BytesReceived, e.TotalBytesToReceive)
                RaiseEvent ProgressChanged(Me, New ProgressChangedEventArgs(CInt(e.BytesReceived), CInt(length)))
            End Sub
        AddHandler loading.DownloadDataCompleted,
            Sub(sender As Object, e As DownloadDataCompletedEventArgs)
                If loading IsNot client Then Return
                client = Nothing
                RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(address))
            End Sub
        loading.DownloadDataAsync(New Uri(address))
    End Sub

    Friend Sub StopFetch()
        Dim loading As WebClient = client
        client = Nothing
        If loading IsNot Nothing Then loading.CancelAsync()
    End Sub

#Region "Members that the control does not need"
    Public Event KeyDown As NodeEventHandler
    Public Event KeyPress As NodeEventHandler
    Public Event KeyUp As NodeEventHandler
    Public Event MouseClick As NodeEventHandler
    Public Event MouseDoubleClick As NodeEventHandler
    Public Event MouseDown As NodeEventHandler
    Public Event MouseEnter As NodeEventHandler
    Public Event MouseLeave As NodeEventHandler
    Public Event MouseMove As NodeEventHandler
    Public Event MouseUp As NodeEventHandler
    Public Event Focus As EventHandler
    Public Event Alert As AlertEventHandler
    Public Event StatusChanged As StatusChangedEventHandler
    Public Event SecurityChanged As SecurityChangedEventHandler
    Public Event ContextMenuShown As ContextMenuEventHandler
    Public Event NavigationRequested As NavigationRequestedEventHandler

    Public ReadOnly Property Initialized As Boolean
    Public ReadOnly Property Window As IWindow
    Public Property Offline As Boolean

    Public Sub Shutdown()
    End Sub

    Public Sub FocusIn(ByVal focus As FocusOption)
    End Sub

    Public Sub FocusOut()
    End Sub

    Public Sub Activate()
    End Sub

    Public Sub Deactivate()
    End Sub

    Public Sub Resize(ByVal width As Integer, ByVal height As Integer)
    End Sub

    ''' <summary>
    ''' This and the other Render overloads drop what they are given, where a real engine displays
    ''' that content.
    ''' </summary>
    Public Sub Render(ByVal data As Byte())
    End Sub

    Public Sub Render(ByVal html As String)
    End Sub

    Public Sub Render(ByVal html As String, ByVal uri As String, ByVal contentType As String)
    End Sub

    ''' <summary>
    ''' The script is ignored here, where a real engine runs it in the page.
    ''' </summary>
    Public Sub ExecuteScript(ByVal script As String)
    End Sub
#End Region
End Class

''' <summary>
''' The engine's history: a list of addresses and the place of the current one.
''' </summary>
Public Class History
    Implements INavigation

    Private ReadOnly browser As Engine
    Private ReadOnly entries As New List(Of String)
    Private index As Integer = -1

    Friend Sub New(ByVal browser As Engine)
        Me.browser = browser
    End Sub

    ''' <summary>
    ''' The address of the current entry, or Nothing before the first.
    ''' </summary>
    Friend ReadOnly Property Current As String
        Get
            Return If(index < 0, Nothing, entries(index))
        End Get
    End Property

    Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
        Get
            Return index > 0
        End Get
    End Property

    Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
        Get
            Return index < entries.Count - 1
        End Get
    End Property

    Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
        Get
            Return entries.Count
        End Get
    End Property

    ''' <summary>
    ''' Drops the later entries, adds the address and loads it. An address with no scheme is taken
    ''' as http://, and one that is still no address (an empty one) loads nothing.
    ''' </summary>
    Public Sub Go(ByVal url As String) Implements INavigation.Go
        If url.IndexOf("://") < 0 Then url = "http://" & url
        Dim parsed As Uri = Nothing
        If Not Uri.TryCreate(url, UriKind.Absolute, parsed) Then Return
        entries.RemoveRange(index + 1, entries.Count - index - 1)
        entries.Add(url)
        index += 1
        browser.Fetch(url)
    End Sub

    Public Function Back() As Boolean Implements INavigation.Back
        If Not CanGoBack Then Return False
        index -= 1
        browser.Fetch(Current)
        Return True
    End Function

    Public Function Forward() As Boolean Implements INavigation.Forward
        If Not CanGoForward Then Return False
        index += 1
        browser.Fetch(Current)
        Return True
    End Function

    ''' <summary>
    ''' Loads the current entry again. WebBrowser.Refresh comes here with an option.
    ''' </summary>
    Public Sub Reload(ByVal [option] As ReloadOption) Implements INavigation.Reload
        If index >= 0 Then browser.Fetch(Current)
    End Sub

    Public Sub Reload() Implements INavigation.Reload
        Reload(ReloadOption.None)
    End Sub

    Public Sub [Stop]() Implements INavigation.Stop
        browser.StopFetch()
    End Sub

#Region "Members that the control does not need"
    ''' <summary>
    ''' Home does nothing in this stub, where a browser engine's Home loads its home page.
    ''' </summary>
    Public Sub Home() Implements INavigation.Home
    End Sub

    ''' <summary>
    ''' Moves by index are ignored here, unlike a real engine, which moves to that history entry.
    ''' </summary>
    Public Sub Go(ByVal index As Integer) Implements INavigation.Go
    End Sub

    Public Sub Go(ByVal index As Integer, ByVal relative As Boolean) Implements INavigation.Go
    End Sub

    Public Sub Go(ByVal url As String, ByVal flags As LoadFlags) Implements INavigation.Go
    End Sub
#End Region
End Class

''' <summary>
''' The current page: only its address is known, as nothing is parsed or drawn.
''' </summary>
Public Class Page
    Implements IDocument

    Private ReadOnly entries As History

    Friend Sub New(ByVal entries As History)
        Me.entries = entries
    End Sub

    Public ReadOnly Property Url As String Implements IDocument.Url
        Get
            Return entries.Current
        End Get
    End Property

#Region "Members that the control does not need"
    Public ReadOnly Property Active As IElement Implements IDocument.Active
    Public Property ActiveLinkColor As String Implements IDocument.ActiveLinkColor
    Public ReadOnly Property Anchors As IElementCollection Implements IDocument.Anchors
    Public ReadOnly Property Applets As IElementCollection Implements IDocument.Applets
    Public Property Background As String Implements IDocument.Background
    Public Property BackColor As String Implements IDocument.BackColor
    Public ReadOnly Property Body As IElement Implements IDocument.Body
    Public Property Charset As String Implements IDocument.Charset
    Public Property Cookie As String Implements IDocument.Cookie
    Public ReadOnly Property DocumentElement As IElement Implements IDocument.DocumentElement
    Public ReadOnly Property DocType As IDocumentType Implements IDocument.DocType
    Public ReadOnly Property Domain As String Implements IDocument.Domain
    Public Property ForeColor As String Implements IDocument.ForeColor
    Public ReadOnly Property Forms As IElementCollection Implements IDocument.Forms
    Public ReadOnly Property Images As IElementCollection Implements IDocument.Images
    Public ReadOnly Property Implementation As IDOMImplementation Implements IDocument.Implementation
    Public Property LinkColor As String Implements IDocument.LinkColor
    Public ReadOnly Property Links As IElementCollection Implements IDocument.Links
    Public ReadOnly Property Stylesheets As IStylesheetList Implements IDocument.Stylesheets
    Public Property Title As String Implements IDocument.Title
    Public Property VisitedLinkColor As String Implements IDocument.VisitedLinkColor
    Public ReadOnly Property Window As IWindow Implements IDocument.Window
    Public Event LoadStopped As EventHandler Implements IDocument.LoadStopped

    Public ReadOnly Property Attributes As IAttributeCollection Implements INode.Attributes
    Public ReadOnly Property ChildNodes As INodeList Implements INode.ChildNodes
    Public ReadOnly Property FirstChild As INode Implements INode.FirstChild
    Public ReadOnly Property LastChild As INode Implements INode.LastChild
    Public ReadOnly Property LocalName As String Implements INode.LocalName
    Public ReadOnly Property [Next] As INode Implements INode.Next
    Public ReadOnly Property Owner As IDocument Implements INode.Owner
    Public ReadOnly Property Parent As INode Implements INode.Parent
    Public ReadOnly Property Previous As INode Implements INode.Previous
    Public ReadOnly Property [Type] As NodeType Implements INode.Type
    Public Property Value As String Implements INode.Value
    Public ReadOnly Property AccessibleObject As IntPtr Implements INode.AccessibleObject
    Public Event Click As NodeEventHandler Implements INode.Click
    Public Event DoubleClick As NodeEventHandler Implements INode.DoubleClick
    Public Event KeyDown As NodeEventHandler Implements INode.KeyDown
    Public Event KeyPress As NodeEventHandler Implements INode.KeyPress
    Public Event KeyUp As NodeEventHandler Implements INode.KeyUp
    Public Event MouseDown As NodeEventHandler Implements INode.MouseDown
    Public Event MouseEnter As NodeEventHandler Implements INode.MouseEnter
    Public Event MouseLeave As NodeEventHandler Implements INode.MouseLeave
    Public Event MouseMove As NodeEventHandler Implements INode.MouseMove
    Public Event MouseOver As NodeEventHandler Implements INode.MouseOver
    Public Event MouseUp As NodeEventHandler Implements INode.MouseUp
    Public Event OnFocus As NodeEventHandler Implements INode.OnFocus
    Public Event OnBlur As NodeEventHandler Implements INode.OnBlur

    Public Function CreateAttribute(ByVal name As String) As IAttribute Implements IDocument.CreateAttribute
        Return Nothing
    End Function

    Public Function CreateElement(ByVal tagName As String) As IElement Implements IDocument.CreateElement
        Return Nothing
    End Function

    Public Function GetElementById(ByVal id As String) As IElement Implements IDocument.GetElementById
        Return Nothing
    End Function

    Public Function GetElement(ByVal x As Integer, ByVal y As Integer) As IElement Implements IDocument.GetElement
        Return Nothing
    End Function

    Public Function GetElementsByTagName(ByVal id As String) As IElementCollection Implements IDocument.GetElementsByTagName
        Return Nothing
    End Function

    Public Sub Write(ByVal text As String) Implements IDocument.Write
    End Sub

    Public Function InvokeScript(ByVal script As String) As String Implements IDocument.InvokeScript
        Return Nothing
    End Function

    Public Function InsertBefore(ByVal newChild As INode, ByVal refChild As INode) As INode Implements INode.InsertBefore
        Return Nothing
    End Function

    Public Function ReplaceChild(ByVal newChild As INode, ByVal oldChild As INode) As INode Implements INode.ReplaceChild
        Return Nothing
    End Function

    Public Function RemoveChild(ByVal child As INode) As INode Implements INode.RemoveChild
        Return Nothing
    End Function

    Public Function AppendChild(ByVal child As INode) As INode Implements INode.AppendChild
        Return Nothing
    End Function

    Public Sub FireEvent(ByVal eventName As String) Implements INode.FireEvent
    End Sub

    Public Function NodeHashCode() As Integer Implements INode.GetHashCode, IDocument.GetHashCode
        Return GetHashCode()
    End Function

    Public Function NodeEquals(ByVal obj As Object) As Boolean Implements INode.Equals
        Return Equals(obj)
    End Function

    Public Sub AttachEventHandler(ByVal eventName As String, ByVal handler As EventHandler) Implements INode.AttachEventHandler
    End Sub

    Public Sub DetachEventHandler(ByVal eventName As String, ByVal handler As EventHandler) Implements INode.DetachEventHandler
    End Sub

    Public Sub AttachEventHandler(ByVal eventName As String, ByVal handler As [Delegate]) Implements INode.AttachEventHandler
    End Sub

    Public Sub DetachEventHandler(ByVal eventName As String, ByVal handler As [Delegate]) Implements INode.DetachEventHandler
    End Sub
#End Region
End Class
