Imports System.Net

' Stand-in for the shop's category pages and its product service, which can't be reached here.
' AmazonAutoLinker reaches it as its HTTP proxy, so each request arrives with the full URL of
' the real site and Request.Url.Host tells the two sites apart. Answers come from catalog.xml.
Public Module CatalogServer

    ' Query parameters of the product service and the product field each one searches. The
    ' id searches take exact values, several separated by commas; the others take part of a text.
    Private ReadOnly Searches As New Dictionary(Of String, String) From {
        {"AsinSearch", "Asin"}, {"BrowseNodeSearch", "BrowseNode"}, {"WishListSearch", "WishList"},
        {"ListManiaSearch", "ListMania"}, {"KeywordSearch", "ProductName"}, {"BlendedSearch", "ProductName"},
        {"ActorSearch", "Actor"}, {"ArtistSearch", "Artist"}, {"AuthorSearch", "Author"},
        {"DirectorSearch", "Director"}, {"ManufacturerSearch", "Manufacturer"}}
    Private ReadOnly IdSearches As String() = {"AsinSearch", "BrowseNodeSearch", "WishListSearch", "ListManiaSearch"}
    Private ReadOnly LiteFields As String() = {"Asin", "ProductName", "OurPrice"}
    Private ReadOnly HiddenFields As String() = {"WishList", "ListMania"}
    Private Const PageSize As Integer = 10

    Public Function Main(ByVal args() As String) As Integer
        Start(CInt(args(0)), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "catalog.xml"))
        Console.WriteLine("Serving on port " & args(0))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
        Return 0
    End Function

    ''' <summary>
    ''' Listens at the port and answers on a background thread. Mono's HttpListener matches a
    ''' proxied request by the host of its full URL, so the prefix takes any host.
    ''' </summary>
    Public Sub Start(ByVal port As Integer, ByVal catalogPath As String)
        Dim catalog As XElement = XElement.Load(catalogPath)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Dim worker As New Threading.Thread(Sub() Serve(listener, catalog)) With {.IsBackground = True}
        worker.Start()
    End Sub

    Private Sub Serve(ByVal listener As HttpListener, ByVal catalog As XElement)
        While listener.IsListening
            Dim context As HttpListenerContext = listener.GetContext()
            Dim body As String
            Try
                body = Answer(context.Request.Url, context.Request.QueryString, catalog)
                If body Is Nothing Then
                    context.Response.StatusCode = 404
                    body = "Not Found"
                End If
            Catch ex As Exception
                context.Response.StatusCode = 500
                body = ex.Message
            End Try
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(body)
            context.Response.ContentType = "text/html; charset=UTF-8"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        End While
    End Sub

    ''' <summary>The page or reply for the URL, or Nothing where the site has none.</summary>
    Private Function Answer(ByVal url As Uri, ByVal query As Specialized.NameValueCollection, ByVal catalog As XElement) As String
        If url.Host = "www.amazon.co.jp" AndAlso url.AbsolutePath.StartsWith("/b/") Then
            Return CategoryPage(catalog, First(query, "node"))
        ElseIf url.Host = "xml-jp.amznxslt.com" AndAlso url.AbsolutePath = "/onca/xml3" Then
            Return ProductReply(catalog, query)
        End If
        Return Nothing
    End Function

    ''' <summary>A parameter given more than once counts once.</summary>
    Private Function First(ByVal query As Specialized.NameValueCollection, ByVal name As String) As String
        Return query.GetValues(name)?.First()
    End Function

    ''' <summary>
    ''' The category's sub-categories as links inside the "eyebrow-upper-right-corner" span,
    ''' each label written as decimal character references; the category's own link follows.
    ''' </summary>
    Private Function CategoryPage(ByVal catalog As XElement, ByVal code As String) As String
        Dim category As XElement = catalog.Descendants("Node").FirstOrDefault(Function(n) n.@code = code)
        If category Is Nothing Then
            Return Nothing
        End If
        Dim page As New Text.StringBuilder("<html><body>" & vbLf & "<span class=""eyebrow-upper-right-corner"">" & vbLf)
        For Each subCategory As XElement In category.Elements("Node")
            page.Append(Link(subCategory)).Append("<br>" & vbLf)
        Next
        page.Append("</span>" & vbLf).Append(Link(category)).Append(vbLf & "</body></html>")
        Return page.ToString()
    End Function

    Private Function Link(ByVal category As XElement) As String
        Dim label As String = String.Concat(category.@label.Select(Function(c) "&#" & AscW(c) & ";"))
        Return "<a href=""/b/?ie=UTF8&node=" & category.@code & "&ref=sr"">" & label & "</a>"
    End Function

    ''' <summary>
    ''' The products of the mode (of every mode for BlendedSearch) that match each search given,
    ''' sorted and cut to the page, as ProductInfo; with f other than xml, that reply transformed
    ''' by the stylesheet that f names.
    ''' </summary>
    Private Function ProductReply(ByVal catalog As XElement, ByVal query As Specialized.NameValueCollection) As String
        Dim products As IEnumerable(Of XElement) = catalog.Elements("Product")
        If First(query, "BlendedSearch") Is Nothing Then
            Dim mode As String = First(query, "mode")
            products = products.Where(Function(p) p.@mode = mode)
        End If
        For Each search As String In Searches.Keys
            Dim value As String = First(query, search)
            If value IsNot Nothing Then
                products = products.Where(Function(p) Matches(p, search, value)).ToList()
            End If
        Next
        Select Case (First(query, "sort") & "").Trim().TrimStart("+"c)
            Case "salesrank"
                products = products.OrderBy(Function(p) CInt(p.<SalesRank>.Value))
            Case "pricerank"
                products = products.OrderBy(Function(p) CInt(p.<OurPrice>.Value))
            Case "titlerank"
                products = products.OrderBy(Function(p) p.<ProductName>.Value, StringComparer.Ordinal)
        End Select
        Dim page As Integer = Math.Max(1, CInt(Val(First(query, "page"))))
        Dim lite As Boolean = First(query, "type") = "lite"
        Dim tag As String = First(query, "t")
        Dim details As List(Of XElement) = products.Skip((page - 1) * PageSize).Take(PageSize).Select(
            Function(p) New XElement("Details",
                New XAttribute("url", "http://www.amazon.co.jp/dp/" & p.<Asin>.Value & "/?tag=" & tag),
                p.Elements().Where(Function(e) If(lite, LiteFields.Contains(e.Name.LocalName), Not HiddenFields.Contains(e.Name.LocalName))))).ToList()
        Dim reply As New XElement("ProductInfo", details)
        If details.Count = 0 Then
            reply.Add(New XElement("ErrorMsg", "There are no exact matches for the search."))
        End If

        Dim f As String = First(query, "f")
        If f Is Nothing OrElse f = "xml" Then
            Return reply.ToString()
        End If
        Dim stylesheet As New Xml.Xsl.XslCompiledTransform()
        stylesheet.Load(f)
        Using writer As New IO.StringWriter()
            stylesheet.Transform(reply.CreateReader(), Nothing, writer)
            Return writer.ToString()
        End Using
    End Function

    Private Function Matches(ByVal product As XElement, ByVal search As String, ByVal value As String) As Boolean
        Dim fields As String() = product.Elements(Searches(search)).Select(Function(e) e.Value).ToArray()
        If IdSearches.Contains(search) Then
            Return value.Split(","c).Any(Function(id) fields.Contains(id.Trim()))
        End If
        Return fields.Any(Function(text) text.IndexOf(value.Trim(), StringComparison.OrdinalIgnoreCase) >= 0)
    End Function

End Module
