' A plain stand-in for a browser engine, not a browser: a renderer is not rebuilt and no page is
' drawn. This file holds its page model: a small tolerant HTML scanner into nodes, and what a
' click or a form submission does to them. It lets AutoLogger's code run under Mono.
Imports System.Net
Imports System.Text

Namespace Mono.WebKit

    ' One node of a scanned page. Tag is lower case; "#text" holds text as written in the page,
    ' "#raw" a comment or doctype kept only for writing back out. Attribute names are kept lower
    ' case and values decoded; an input's current value, checked and selected state live in its
    ' attributes, so the page's HTML shows them.
    Friend Class Node
        Public Tag As String
        Public Text As String
        Public Parent As Node
        Public ReadOnly Attrs As New List(Of String())
        Public ReadOnly Kids As New List(Of Node)
        Public ReadOnly Listeners As New List(Of KeyValuePair(Of String, [Delegate]))

        Private Shared ReadOnly Voids As String() = "area base br col embed hr img input link meta param source track wbr".Split(" "c)
        Private Shared ReadOnly RawText As String() = "script style textarea title".Split(" "c)
        Private Shared ReadOnly Blocks As String() = "address article aside blockquote div dl fieldset footer form h1 h2 h3 h4 h5 h6 header hr menu nav ol p pre section table ul".Split(" "c)
        ' A start tag with one of these names first closes an open element named on its right.
        Private Shared ReadOnly Implied As New Dictionary(Of String, String()) From {
            {"li", {"li"}}, {"option", {"option"}}, {"optgroup", {"option", "optgroup"}},
            {"tr", {"tr", "td", "th"}}, {"td", {"td", "th"}}, {"th", {"td", "th"}},
            {"dt", {"dt", "dd"}}, {"dd", {"dt", "dd"}}}

        Public Sub Add(k As Node)
            k.Parent = Me
            Kids.Add(k)
        End Sub

        Public Function Attr(name As String) As String
            For Each a In Attrs
                If String.Equals(a(0), name, StringComparison.OrdinalIgnoreCase) Then Return a(1)
            Next
            Return Nothing
        End Function

        Public Function Has(name As String) As Boolean
            Return Attr(name) IsNot Nothing
        End Function

        ' The attribute's value, "" when absent.
        Public Function Val(name As String) As String
            Return If(Attr(name), "")
        End Function

        Public Sub SetAttr(name As String, value As String)
            For Each a In Attrs
                If String.Equals(a(0), name, StringComparison.OrdinalIgnoreCase) Then a(1) = value : Return
            Next
            Attrs.Add({name.ToLowerInvariant(), value})
        End Sub

        Public Sub Flag(name As String, present As Boolean)
            If Not present Then
                Attrs.RemoveAll(Function(a) String.Equals(a(0), name, StringComparison.OrdinalIgnoreCase))
            ElseIf Not Has(name) Then
                Attrs.Add({name, name})
            End If
        End Sub

        Public Function Ancestor(tag As String) As Node
            Dim x = Parent
            While x IsNot Nothing AndAlso x.Tag <> tag
                x = x.Parent
            End While
            Return x
        End Function

        ' Element descendants in document order.
        Public Function Descendants() As List(Of Node)
            Dim r As New List(Of Node)
            Collect(r)
            Return r
        End Function

        Private Sub Collect(r As List(Of Node))
            For Each k In Kids
                If k.Tag(0) <> "#"c Then r.Add(k) : k.Collect(r)
            Next
        End Sub

        Public Function Options() As List(Of Node)
            Return Descendants().FindAll(Function(o) o.Tag = "option")
        End Function

        ' The options a select submits: those marked selected, else its first one.
        Public Function Selected() As List(Of Node)
            Dim all = Options()
            Dim r = all.FindAll(Function(o) o.Has("selected"))
            If r.Count = 0 AndAlso all.Count > 0 AndAlso Not Has("multiple") Then r.Add(all(0))
            Return r
        End Function

        Public Function OptionValue() As String
            Return If(Attr("value"), InnerText().Trim())
        End Function

        Public Function InnerText() As String
            Dim sb As New StringBuilder()
            AppendText(sb)
            Return sb.ToString()
        End Function

        Private Sub AppendText(sb As StringBuilder)
            For Each k In Kids
                If k.Tag = "#text" Then
                    sb.Append(WebUtility.HtmlDecode(k.Text))
                ElseIf k.Tag <> "#raw" Then
                    k.AppendText(sb)
                End If
            Next
        End Sub

        Public Sub SetText(value As String)
            Kids.Clear()
            Add(New Node With {.Tag = "#text", .Text = WebUtility.HtmlEncode(value)})
        End Sub

        Public Function Html(outer As Boolean) As String
            Dim sb As New StringBuilder()
            If outer Then
                Write(sb)
            Else
                For Each k In Kids : k.Write(sb) : Next
            End If
            Return sb.ToString()
        End Function

        Private Sub Write(sb As StringBuilder)
            If Tag(0) = "#"c Then sb.Append(Text) : Return
            sb.Append("<"c).Append(Tag)
            For Each a In Attrs
                sb.Append(" "c).Append(a(0))
                If a(1) <> "" Then sb.Append("=""").Append(a(1).Replace("&", "&amp;").Replace("""", "&quot;")).Append(""""c)
            Next
            sb.Append(">"c)
            If Array.IndexOf(Voids, Tag) >= 0 Then Return
            For Each k In Kids : k.Write(sb) : Next
            sb.Append("</").Append(Tag).Append(">"c)
        End Sub

        ' Scans HTML into the children of a holder node. Tolerant: unknown or stray end tags are
        ' dropped, unclosed elements end with their parent, a few end tags are implied.
        Public Shared Function Parse(html As String) As Node
            html = If(html, "")
            Dim top As New Node With {.Tag = "#top"}
            Dim open As New List(Of Node) From {top}
            Dim n = html.Length, i = 0
            While i < n
                Dim cur = open(open.Count - 1)
                Dim lt = html.IndexOf("<"c, i)
                If lt < 0 Then lt = n
                If lt > i Then
                    cur.Add(New Node With {.Tag = "#text", .Text = html.Substring(i, lt - i)})
                    i = lt
                    Continue While
                End If
                Dim c = If(i + 1 < n, html(i + 1), " "c)
                Dim e As Integer
                If c = "!"c OrElse c = "?"c Then
                    e = If(String.CompareOrdinal(html, i, "<!--", 0, 4) = 0, html.IndexOf("-->", i + 4), -1)
                    e = If(e >= 0, e + 3, html.IndexOf(">"c, i) + 1)
                    If e <= 0 Then e = n
                    cur.Add(New Node With {.Tag = "#raw", .Text = html.Substring(i, e - i)})
                    i = e
                    Continue While
                End If
                If c = "/"c Then
                    Dim j = i + 2
                    While j < n AndAlso html(j) <> ">"c AndAlso Not Char.IsWhiteSpace(html(j))
                        j += 1
                    End While
                    Dim name = html.Substring(i + 2, j - i - 2).ToLowerInvariant()
                    e = html.IndexOf(">"c, j)
                    i = If(e < 0, n, e + 1)
                    For k = open.Count - 1 To 1 Step -1
                        If open(k).Tag = name Then open.RemoveRange(k, open.Count - k) : Exit For
                    Next
                    Continue While
                End If
                If Not Char.IsLetter(c) Then
                    cur.Add(New Node With {.Tag = "#text", .Text = "<"})
                    i += 1
                    Continue While
                End If
                i = ScanTag(html, i + 1, open)
            End While
            Return top
        End Function

        ' Scans a start tag whose name begins at i; returns the position after it.
        Private Shared Function ScanTag(html As String, i As Integer, open As List(Of Node)) As Integer
            Dim n = html.Length, j = i
            While j < n AndAlso html(j) <> ">"c AndAlso html(j) <> "/"c AndAlso Not Char.IsWhiteSpace(html(j))
                j += 1
            End While
            Dim el As New Node With {.Tag = html.Substring(i, j - i).ToLowerInvariant()}
            Do
                While j < n AndAlso (Char.IsWhiteSpace(html(j)) OrElse html(j) = "/"c)
                    j += 1
                End While
                If j >= n Then Exit Do
                If html(j) = ">"c Then j += 1 : Exit Do
                Dim a = j
                j += 1
                While j < n AndAlso html(j) <> "="c AndAlso html(j) <> ">"c AndAlso html(j) <> "/"c AndAlso Not Char.IsWhiteSpace(html(j))
                    j += 1
                End While
                Dim name = html.Substring(a, j - a).ToLowerInvariant(), value = ""
                While j < n AndAlso Char.IsWhiteSpace(html(j))
                    j += 1
                End While
                If j < n AndAlso html(j) = "="c Then
                    j += 1
                    While j < n AndAlso Char.IsWhiteSpace(html(j))
                        j += 1
                    End While
                    If j < n AndAlso (html(j) = """"c OrElse html(j) = "'"c) Then
                        Dim q = html.IndexOf(html(j), j + 1)
                        If q < 0 Then q = n
                        value = html.Substring(j + 1, q - j - 1)
                        j = Math.Min(q + 1, n)
                    Else
                        a = j
                        While j < n AndAlso html(j) <> ">"c AndAlso Not Char.IsWhiteSpace(html(j))
                            j += 1
                        End While
                        value = html.Substring(a, j - a)
                    End If
                End If
                If Not el.Has(name) Then el.Attrs.Add({name, WebUtility.HtmlDecode(value)})
            Loop
            ' Implied end tags: <li> ends an open <li>, a block ends an open <p>, and so on.
            Dim ends As String() = Nothing
            If Not Implied.TryGetValue(el.Tag, ends) AndAlso Array.IndexOf(Blocks, el.Tag) >= 0 Then ends = {"p"}
            While ends IsNot Nothing AndAlso open.Count > 1 AndAlso Array.IndexOf(ends, open(open.Count - 1).Tag) >= 0
                open.RemoveAt(open.Count - 1)
            End While
            open(open.Count - 1).Add(el)
            If Array.IndexOf(Voids, el.Tag) >= 0 Then Return j
            If Array.IndexOf(RawText, el.Tag) >= 0 Then
                Dim e = html.IndexOf("</" & el.Tag, j, StringComparison.OrdinalIgnoreCase)
                If e < 0 Then e = n
                If e > j Then el.Add(New Node With {.Tag = "#text", .Text = html.Substring(j, e - j)})
                Dim gt = html.IndexOf(">"c, e)
                Return If(gt < 0, n, gt + 1)
            End If
            open.Add(el)
            Return j
        End Function
    End Class

    ' One loaded page: its address, its root <html> node, and the document's onclick handlers.
    Friend Class Page
        Public ReadOnly Browser As Engine
        Public ReadOnly Url As String
        Public ReadOnly Root As Node
        Public ReadOnly Listeners As New List(Of KeyValuePair(Of String, [Delegate]))

        Public Sub New(browser As Engine, url As String, html As String)
            Me.Browser = browser
            Me.Url = url
            Dim top = Node.Parse(html)
            Root = top.Kids.Find(Function(k) k.Tag = "html")
            If Root Is Nothing Then Root = New Node With {.Tag = "html"}
            For Each k In top.Kids.ToArray()
                If k IsNot Root AndAlso k.Tag <> "#raw" AndAlso Not (k.Tag = "#text" AndAlso k.Text.Trim() = "") Then Root.Add(k)
            Next
            Root.Parent = Nothing
        End Sub

        ' The root and every element under it.
        Public Function All() As List(Of Node)
            Dim r = Root.Descendants()
            r.Insert(0, Root)
            Return r
        End Function

        Public Function Resolve(href As String) As String
            Try
                Return New Uri(New Uri(Url), If(href, "").Trim()).AbsoluteUri
            Catch ex As System.Exception
                Return href
            End Try
        End Function

        ' Runs what Mono sends for HtmlElement.InvokeMember(name): "eval ('name()');".
        Public Sub Invoke(target As Node, script As String)
            Dim s = If(script, "")
            Dim a = s.IndexOf("'"c) + 1, b = s.IndexOf("("c, a)
            Dim name = If(b > a, s.Substring(a, b - a), "").Trim().ToLowerInvariant()
            If name = "click" Then
                Click(target)
            ElseIf name = "submit" AndAlso target.Tag = "form" Then
                Submit(target, Nothing)
            End If
        End Sub

        ' A click on n: a checkbox toggles, the onclick handlers of n, its
        ' ancestors and the document run, and a submit input or button submits its form.
        Public Sub Click(n As Node)
            Dim t = n.Val("type").ToLowerInvariant()
            If n.Tag = "input" AndAlso t = "checkbox" Then n.Flag("checked", Not n.Has("checked"))
            Dim x = n
            While x IsNot Nothing
                Fire(x.Listeners, New El(Me, x))
                x = x.Parent
            End While
            Fire(Listeners, New Doc(Me, Nothing))
            If (n.Tag = "input" AndAlso (t = "submit" OrElse t = "image")) OrElse (n.Tag = "button" AndAlso (t = "" OrElse t = "submit")) Then
                Dim f = n.Ancestor("form")
                If f IsNot Nothing Then Submit(f, n)
            End If
        End Sub

        Private Shared Sub Fire(list As List(Of KeyValuePair(Of String, [Delegate])), sender As Object)
            For Each p In list.ToArray()
                If p.Key <> "click" Then Continue For
                If TypeOf p.Value Is EventHandler Then
                    DirectCast(p.Value, EventHandler).Invoke(sender, EventArgs.Empty)
                Else
                    p.Value.DynamicInvoke(sender, EventArgs.Empty)
                End If
            Next
        End Sub

        ' Sends the form's current values (application/x-www-form-urlencoded): GET as the
        ' action's query, POST as the body; the result loads as a new page.
        Public Sub Submit(f As Node, submitter As Node)
            Dim q As New List(Of String)
            For Each c In f.Descendants()
                Dim name = c.Val("name"), t = c.Val("type").ToLowerInvariant()
                If name = "" OrElse c.Has("disabled") Then Continue For
                Select Case c.Tag
                    Case "input"
                        If t = "checkbox" OrElse t = "radio" Then
                            If c.Has("checked") Then q.Add(Pair(name, If(c.Attr("value"), "on")))
                        ElseIf t = "submit" OrElse t = "image" OrElse t = "button" OrElse t = "reset" OrElse t = "file" Then
                            If c Is submitter AndAlso t = "submit" Then q.Add(Pair(name, c.Val("value")))
                        Else
                            q.Add(Pair(name, c.Val("value")))
                        End If
                    Case "button"
                        If c Is submitter Then q.Add(Pair(name, c.Val("value")))
                    Case "select"
                        For Each o In c.Selected() : q.Add(Pair(name, o.OptionValue())) : Next
                    Case "textarea"
                        q.Add(Pair(name, c.InnerText()))
                End Select
            Next
            Dim data = String.Join("&", q), action = Resolve(f.Val("action"))
            If f.Val("method").ToLowerInvariant() = "post" Then
                Browser.Open(action, data)
            Else
                Browser.Open(action.Split("#"c)(0).Split("?"c)(0) & "?" & data, Nothing)
            End If
        End Sub

        Private Shared Function Pair(name As String, value As String) As String
            Return Uri.EscapeDataString(name).Replace("%20", "+") & "=" & Uri.EscapeDataString(value).Replace("%20", "+")
        End Function
    End Class

End Namespace
