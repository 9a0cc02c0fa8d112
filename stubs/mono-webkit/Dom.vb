' A plain stand-in for a browser engine, not a browser: a renderer is not rebuilt and no page is
' drawn. This file holds the DOM members Mono's HtmlDocument, HtmlElement and
' HtmlElementCollection call, over the nodes Html.vb scans. It lets AutoLogger's code run under
' Mono. Members Mono never calls throw NotSupportedException.
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    ' What a document and an element share: event handlers kept on the page, and the node
    ' members Mono does not call.
    Friend MustInherit Class Handle
        Implements INode

        Friend ReadOnly Pg As Page

        Protected Sub New(page As Page)
            Pg = page
        End Sub

        Protected MustOverride ReadOnly Property Listeners As List(Of KeyValuePair(Of String, [Delegate]))

        ' "onclick" and "click" name the same event.
        Friend Shared Function EventKey(name As String) As String
            Dim k = If(name, "").ToLowerInvariant()
            Return If(k.StartsWith("on"), k.Substring(2), k)
        End Function

        Public Sub AttachEventHandler(eventName As String, handler As [Delegate]) Implements INode.AttachEventHandler
            Listeners.Add(New KeyValuePair(Of String, [Delegate])(EventKey(eventName), handler))
        End Sub

        Public Sub AttachEventHandler(eventName As String, handler As EventHandler) Implements INode.AttachEventHandler
            AttachEventHandler(eventName, CType(handler, [Delegate]))
        End Sub

        Public Sub DetachEventHandler(eventName As String, handler As [Delegate]) Implements INode.DetachEventHandler
            Listeners.RemoveAll(Function(p) p.Key = EventKey(eventName) AndAlso p.Value.Equals(handler))
        End Sub

        Public Sub DetachEventHandler(eventName As String, handler As EventHandler) Implements INode.DetachEventHandler
            DetachEventHandler(eventName, CType(handler, [Delegate]))
        End Sub

        Public MustOverride Overrides Function Equals(obj As Object) As Boolean Implements INode.Equals
        Public MustOverride Overrides Function GetHashCode() As Integer Implements INode.GetHashCode
        Public MustOverride Sub FireEvent(eventName As String) Implements INode.FireEvent
        Public MustOverride ReadOnly Property Owner As IDocument Implements INode.Owner
        Public MustOverride ReadOnly Property Parent As INode Implements INode.Parent
        Public MustOverride ReadOnly Property FirstChild As INode Implements INode.FirstChild
        Public MustOverride ReadOnly Property LocalName As String Implements INode.LocalName
        Public MustOverride ReadOnly Property Type As NodeType Implements INode.Type

        Public Function AppendChild(child As INode) As INode Implements INode.AppendChild
            Throw New NotSupportedException()
        End Function

        Public Function InsertBefore(newChild As INode, refChild As INode) As INode Implements INode.InsertBefore
            Throw New NotSupportedException()
        End Function

        Public Function RemoveChild(child As INode) As INode Implements INode.RemoveChild
            Throw New NotSupportedException()
        End Function

        Public Function ReplaceChild(newChild As INode, oldChild As INode) As INode Implements INode.ReplaceChild
            Throw New NotSupportedException()
        End Function

        Public ReadOnly Property Attributes As IAttributeCollection Implements INode.Attributes
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property ChildNodes As INodeList Implements INode.ChildNodes
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public ReadOnly Property AccessibleObject As IntPtr Implements INode.AccessibleObject
        Public ReadOnly Property LastChild As INode Implements INode.LastChild
        Public ReadOnly Property [Next] As INode Implements INode.Next
        Public ReadOnly Property Previous As INode Implements INode.Previous
        Public Property Value As String Implements INode.Value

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
        Public Event OnBlur As NodeEventHandler Implements INode.OnBlur
        Public Event OnFocus As NodeEventHandler Implements INode.OnFocus
    End Class

    ' The document of a page. Mono reaches an element's click only through
    ' element.Owner.InvokeScript("eval ('CLICK()');"), so each element hands out a document
    ' bound to itself (Target), and InvokeScript acts on that element.
    Friend Class Doc
        Inherits Handle
        Implements IDocument

        Private ReadOnly Target As Node

        Public Sub New(page As Page, target As Node)
            MyBase.New(page)
            Me.Target = target
        End Sub

        Protected Overrides ReadOnly Property Listeners As List(Of KeyValuePair(Of String, [Delegate]))
            Get
                Return Pg.Listeners
            End Get
        End Property

        Public Overrides Function Equals(obj As Object) As Boolean
            Return TypeOf obj Is Doc AndAlso DirectCast(obj, Doc).Pg Is Pg
        End Function

        Public Overrides Function GetHashCode() As Integer Implements IDocument.GetHashCode
            Return Pg.GetHashCode()
        End Function

        ' There is no script engine: only an element's own members (click, submit) run.
        Public Function InvokeScript(script As String) As String Implements IDocument.InvokeScript
            If Target IsNot Nothing Then Pg.Invoke(Target, script)
            Return Nothing
        End Function

        Public Overrides Sub FireEvent(eventName As String)
            Throw New NotSupportedException()
        End Sub

        Public Overrides ReadOnly Property Owner As IDocument
            Get
                Return Me
            End Get
        End Property

        Public Overrides ReadOnly Property Parent As INode
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property FirstChild As INode
            Get
                Return DocumentElement
            End Get
        End Property

        Public Overrides ReadOnly Property LocalName As String
            Get
                Return "#document"
            End Get
        End Property

        Public Overrides ReadOnly Property Type As NodeType
            Get
                Return NodeType.Document
            End Get
        End Property

        Public ReadOnly Property DocumentElement As IElement Implements IDocument.DocumentElement
            Get
                Return New El(Pg, Pg.Root)
            End Get
        End Property

        Public ReadOnly Property Body As IElement Implements IDocument.Body
            Get
                Return New El(Pg, If(Pg.Root.Descendants().Find(Function(n) n.Tag = "body"), Pg.Root))
            End Get
        End Property

        Public ReadOnly Property Url As String Implements IDocument.Url
            Get
                Return Pg.Url
            End Get
        End Property

        Public Property Title As String Implements IDocument.Title
            Get
                Dim t = Pg.Root.Descendants().Find(Function(n) n.Tag = "title")
                Return If(t Is Nothing, "", t.InnerText().Trim())
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public ReadOnly Property Domain As String Implements IDocument.Domain
            Get
                Return New Uri(Pg.Url).Host
            End Get
        End Property

        Public Function GetElementById(id As String) As IElement Implements IDocument.GetElementById
            Dim n = Pg.All().Find(Function(x) x.Has("id") AndAlso x.Attr("id") = id)
            Return If(n Is Nothing, Nothing, New El(Pg, n))
        End Function

        Public Function GetElementsByTagName(name As String) As IElementCollection Implements IDocument.GetElementsByTagName
            Return ElList.Tagged(Pg, Pg.All(), name)
        End Function

        Public ReadOnly Property Forms As IElementCollection Implements IDocument.Forms
            Get
                Return GetElementsByTagName("form")
            End Get
        End Property

        Public ReadOnly Property Images As IElementCollection Implements IDocument.Images
            Get
                Return GetElementsByTagName("img")
            End Get
        End Property

        Public ReadOnly Property Links As IElementCollection Implements IDocument.Links
            Get
                Return GetElementsByTagName("a")
            End Get
        End Property

        Public ReadOnly Property Anchors As IElementCollection Implements IDocument.Anchors
            Get
                Return GetElementsByTagName("a")
            End Get
        End Property

        Public ReadOnly Property Applets As IElementCollection Implements IDocument.Applets
            Get
                Return GetElementsByTagName("applet")
            End Get
        End Property

        Public Function CreateAttribute(name As String) As IAttribute Implements IDocument.CreateAttribute
            Throw New NotSupportedException()
        End Function

        Public Function CreateElement(tagName As String) As IElement Implements IDocument.CreateElement
            Throw New NotSupportedException()
        End Function

        Public Function GetElement(x As Integer, y As Integer) As IElement Implements IDocument.GetElement
            Throw New NotSupportedException()
        End Function

        Public Sub Write(text As String) Implements IDocument.Write
            Throw New NotSupportedException()
        End Sub

        Public ReadOnly Property Active As IElement Implements IDocument.Active
        Public ReadOnly Property DocType As IDocumentType Implements IDocument.DocType
        Public ReadOnly Property Implementation As IDOMImplementation Implements IDocument.Implementation
        Public ReadOnly Property Stylesheets As IStylesheetList Implements IDocument.Stylesheets
        Public ReadOnly Property Window As IWindow Implements IDocument.Window
        Public Property Charset As String = "utf-8" Implements IDocument.Charset
        Public Property Cookie As String Implements IDocument.Cookie
        Public Property ActiveLinkColor As String Implements IDocument.ActiveLinkColor
        Public Property BackColor As String Implements IDocument.BackColor
        Public Property Background As String Implements IDocument.Background
        Public Property ForeColor As String Implements IDocument.ForeColor
        Public Property LinkColor As String Implements IDocument.LinkColor
        Public Property VisitedLinkColor As String Implements IDocument.VisitedLinkColor
        Public Event LoadStopped As EventHandler Implements IDocument.LoadStopped
    End Class

    ' An element of a page. AsId, when set, is what this handle answers for its "id": the
    ' elements handed out through All carry their name there (see All), because Mono's
    ' HtmlElementCollection looks All("x") up by id only, while IE's document.all also finds
    ' an element by its name.
    Friend Class El
        Inherits Handle
        Implements IElement

        Friend ReadOnly N As Node
        Private ReadOnly AsId As String

        Public Sub New(page As Page, node As Node, Optional asId As String = Nothing)
            MyBase.New(page)
            N = node
            Me.AsId = asId
        End Sub

        Protected Overrides ReadOnly Property Listeners As List(Of KeyValuePair(Of String, [Delegate]))
            Get
                Return N.Listeners
            End Get
        End Property

        Public Overrides Function Equals(obj As Object) As Boolean
            Return TypeOf obj Is El AndAlso DirectCast(obj, El).N Is N
        End Function

        Public Overrides Function GetHashCode() As Integer Implements IElement.GetHashCode
            Return N.GetHashCode()
        End Function

        Public Overrides Sub FireEvent(eventName As String)
            If EventKey(eventName) = "click" Then Pg.Click(N)
        End Sub

        Public Overrides ReadOnly Property Owner As IDocument
            Get
                Return New Doc(Pg, N)
            End Get
        End Property

        Public Overrides ReadOnly Property Parent As INode
            Get
                Return If(N.Parent Is Nothing, Nothing, New El(Pg, N.Parent))
            End Get
        End Property

        Public Overrides ReadOnly Property FirstChild As INode
            Get
                Dim k = N.Kids.Find(Function(x) x.Tag(0) <> "#"c)
                Return If(k Is Nothing, Nothing, New El(Pg, k))
            End Get
        End Property

        Public Overrides ReadOnly Property LocalName As String
            Get
                Return N.Tag
            End Get
        End Property

        Public Overrides ReadOnly Property Type As NodeType
            Get
                Return NodeType.Element
            End Get
        End Property

        Public ReadOnly Property TagName As String Implements IElement.TagName
            Get
                Return N.Tag.ToUpperInvariant()
            End Get
        End Property

        ' As IE does: never Nothing, names in any case, and properties rather than markup
        ' for value, checked, selected, disabled, selectedIndex and an input's type.
        Public Function GetAttribute(name As String) As String Implements IElement.GetAttribute
            Dim k = If(name, "").ToLowerInvariant()
            Select Case k
                Case "id"
                    If AsId IsNot Nothing Then Return AsId
                Case "checked", "selected", "disabled"
                    Return If(N.Has(k), "True", "False")
                Case "value"
                    If N.Tag = "textarea" Then Return N.InnerText()
                    If N.Tag = "option" Then Return N.OptionValue()
                    If N.Tag = "select" Then
                        Dim s = N.Selected()
                        Return If(s.Count = 0, "", s(0).OptionValue())
                    End If
                Case "selectedindex"
                    If N.Tag = "select" Then Return CStr(N.Options().IndexOf(N.Selected().FirstOrDefault()))
                Case "type"
                    If N.Tag = "input" AndAlso Not N.Has("type") Then Return "text"
                    If N.Tag = "button" AndAlso Not N.Has("type") Then Return "submit"
            End Select
            Return N.Val(k)
        End Function

        Public Sub SetAttribute(name As String, value As String) Implements IElement.SetAttribute
            Dim k = If(name, "").ToLowerInvariant(), v = If(value, "")
            Select Case k
                Case "checked", "selected", "disabled"
                    N.Flag(k, Not (v = "" OrElse v.Equals("false", StringComparison.OrdinalIgnoreCase) OrElse v = "0"))
                    Return
                Case "value"
                    If N.Tag = "textarea" Then N.SetText(v) : Return
                    If N.Tag = "select" Then
                        For Each o In N.Options() : o.Flag("selected", o.OptionValue() = v) : Next
                        Return
                    End If
                Case "selectedindex"
                    If N.Tag = "select" Then
                        Dim i As Integer
                        Integer.TryParse(v, i)
                        Dim all = N.Options()
                        For j = 0 To all.Count - 1 : all(j).Flag("selected", j = i) : Next
                        Return
                    End If
            End Select
            N.SetAttr(k, v)
        End Sub

        Public Function HasAttribute(name As String) As Boolean Implements IElement.HasAttribute
            Return N.Has(name)
        End Function

        Public Function GetElementsByTagName(name As String) As IElementCollection Implements IElement.GetElementsByTagName
            Return ElList.Tagged(Pg, N.Descendants(), name)
        End Function

        ' Every element under this one. One with a name answers that name for its id, and
        ' one with both an id and a different name is listed twice, once for each, so that
        ' Mono's lookup by id finds it by either, in document order, as IE's document.all does.
        Public ReadOnly Property All As IElementCollection Implements IElement.All
            Get
                Dim r As New ElList()
                For Each d In N.Descendants()
                    Dim id = d.Val("id"), nm = d.Val("name")
                    If id <> "" OrElse nm = "" Then r.Add(New El(Pg, d))
                    If nm <> "" AndAlso nm <> id Then r.Add(New El(Pg, d, nm))
                Next
                Return r
            End Get
        End Property

        Public ReadOnly Property Children As IElementCollection Implements IElement.Children
            Get
                Return ElList.Tagged(Pg, N.Kids.FindAll(Function(x) x.Tag(0) <> "#"c), "*")
            End Get
        End Property

        Public Property InnerHTML As String Implements IElement.InnerHTML
            Get
                Return N.Html(False)
            End Get
            Set(value As String)
                N.Kids.Clear()
                For Each k In Node.Parse(value).Kids.ToArray() : N.Add(k) : Next
            End Set
        End Property

        ' Setting the root's OuterHTML is how Mono writes WebBrowser.DocumentText: the text
        ' loads as the page, with the usual load events.
        Public Property OuterHTML As String Implements IElement.OuterHTML
            Get
                Return N.Html(True)
            End Get
            Set(value As String)
                If N IsNot Pg.Root Then Throw New NotSupportedException()
                Pg.Browser.Show(value)
            End Set
        End Property

        Public Property InnerText As String Implements IElement.InnerText
            Get
                Return N.InnerText()
            End Get
            Set(value As String)
                N.SetText(value)
            End Set
        End Property

        Public Property OuterText As String Implements IElement.OuterText
            Get
                Return N.InnerText()
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Property Disabled As Boolean Implements IElement.Disabled
            Get
                Return N.Has("disabled")
            End Get
            Set(value As Boolean)
                N.Flag("disabled", value)
            End Set
        End Property

        Public Property Style As String Implements IElement.Style
            Get
                Return N.Val("style")
            End Get
            Set(value As String)
                N.SetAttr("style", value)
            End Set
        End Property

        Public Overloads Function AppendChild(child As IElement) As IElement Implements IElement.AppendChild
            Throw New NotSupportedException()
        End Function

        Public Sub Blur() Implements IElement.Blur
        End Sub

        Public Sub Focus() Implements IElement.Focus
        End Sub

        Public Sub ScrollIntoView(alignWithTop As Boolean) Implements IElement.ScrollIntoView
        End Sub

        ' Nothing is laid out, so every size and position is 0.
        Public ReadOnly Property ClientHeight As Integer Implements IElement.ClientHeight
        Public ReadOnly Property ClientWidth As Integer Implements IElement.ClientWidth
        Public ReadOnly Property OffsetHeight As Integer Implements IElement.OffsetHeight
        Public ReadOnly Property OffsetLeft As Integer Implements IElement.OffsetLeft
        Public ReadOnly Property OffsetTop As Integer Implements IElement.OffsetTop
        Public ReadOnly Property OffsetWidth As Integer Implements IElement.OffsetWidth
        Public ReadOnly Property ScrollHeight As Integer Implements IElement.ScrollHeight
        Public ReadOnly Property ScrollWidth As Integer Implements IElement.ScrollWidth
        Public ReadOnly Property OffsetParent As IElement Implements IElement.OffsetParent
        Public ReadOnly Property ContentStream As IO.Stream Implements IElement.ContentStream
        Public Property ScrollLeft As Integer Implements IElement.ScrollLeft
        Public Property ScrollTop As Integer Implements IElement.ScrollTop
        Public Property TabIndex As Integer Implements IElement.TabIndex
    End Class

    ' A list of elements, as Mono's HtmlElementCollection enumerates it.
    Friend Class ElList
        Inherits ArrayList
        Implements IElementCollection

        Public Shared Function Tagged(page As Page, nodes As List(Of Node), tag As String) As ElList
            Dim r As New ElList()
            Dim t = If(tag, "").ToLowerInvariant()
            For Each n In nodes
                If t = "*" OrElse n.Tag = t Then r.Add(New El(page, n))
            Next
            Return r
        End Function

        Private Property ElementAt(index As Integer) As IElement Implements IElementCollection.Item
            Get
                Return DirectCast(Me(index), IElement)
            End Get
            Set(value As IElement)
                Me(index) = value
            End Set
        End Property

        Private Property NodeAt(index As Integer) As INode Implements INodeList.Item
            Get
                Return DirectCast(Me(index), INode)
            End Get
            Set(value As INode)
                Me(index) = value
            End Set
        End Property

        Public Overrides Function GetHashCode() As Integer Implements IElementCollection.GetHashCode, INodeList.GetHashCode
            Return MyBase.GetHashCode()
        End Function
    End Class

End Namespace
