' Drives the started site over HTTP as a browser does: one session, and post-backs of the page's own form fields.
Public Class SiteClient
    Public Const BaseUrl As String = "http://127.0.0.1:8080"
    Public Const PagePath As String = "/OP/OPVisitEntrySearch.aspx"
    ''' <summary>
    ''' The cookie container keeps the session cookie, so a sign-in lasts for every later request of
    ''' this client.
    ''' </summary>
    Private ReadOnly _client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    ''' <summary>
    ''' Holds the last response after any redirects the handler followed; tests read its final URL.
    ''' </summary>
    Public Property Response As HttpResponseMessage
    Public Property Html As String

    ''' <summary>
    ''' Posts the sign-in form with ReturnUrl set to the page plus query, so the redirect opens the
    ''' page already signed in; a non-empty query must start with '?'.
    ''' </summary>
    Public Shared Function SignedIn(ByVal hoCode As String, Optional ByVal query As String = "") As SiteClient
        Dim site As New SiteClient()
        site.Send(HttpMethod.Post, BaseUrl & "/Login.aspx?ReturnUrl=" & Uri.EscapeDataString(PagePath & query),
                  New Dictionary(Of String, String) From {{"UserName", "tester"}, {"HoCode", hoCode}})
        Return site
    End Function

    Public Sub Send(ByVal method As HttpMethod, ByVal url As String, Optional ByVal fields As Dictionary(Of String, String) = Nothing)
        Dim request As New HttpRequestMessage(method, url)
        If fields IsNot Nothing Then request.Content = New FormUrlEncodedContent(fields)
        ' Blocks on the task; the default handler follows redirects, so Response is the final
        ' page.
        Response = _client.SendAsync(request).Result
        Html = Response.Content.ReadAsStringAsync().Result
    End Sub

    ' Posts the form back with the given fields changed, as the control eventTarget does.
    Public Sub PostBack(ByVal eventTarget As String, ByVal changes As Dictionary(Of String, String), Optional ByVal eventArgument As String = "")
        ' Starts from the values the last page rendered, so earlier entries persist across
        ' post-backs.
        Dim fields As Dictionary(Of String, String) = FormFields()
        ' These hidden fields tell ASP.NET which control raised the post-back; when empty, a
        ' posted button's name decides.
        fields("__EVENTTARGET") = eventTarget
        fields("__EVENTARGUMENT") = eventArgument
        For Each change As KeyValuePair(Of String, String) In changes
            If change.Value Is Nothing Then fields.Remove(change.Key) Else fields(change.Key) = change.Value
        Next
        ' Posts to the form's own action, HTML-decoded and resolved relative to the current page
        ' URL.
        Dim action As String = WebUtility.HtmlDecode(Regex.Match(Html, "<form [^>]*action=""([^""]*)""").Groups(1).Value)
        Send(HttpMethod.Post, New Uri(Response.RequestMessage.RequestUri, action).ToString(), fields)
    End Sub

    ' Form fields from name, value pairs; a value of Nothing leaves the field out (an unticked box).
    Public Shared Function Fields(ParamArray pairs() As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        ' Pairs go name then value; an odd count throws when reading the missing value, and a
        ' repeated name keeps the later value.
        For i As Integer = 0 To pairs.Length - 1 Step 2
            result(pairs(i)) = pairs(i + 1)
        Next
        Return result
    End Function

    Public Sub Search(ByVal changes As Dictionary(Of String, String))
        ' FormFields skips submit buttons, so the search button's name and caption are added to
        ' mark it as the one clicked.
        changes("btnPatientSearch") = "Search[Alt+R]"
        PostBack("", changes)
    End Sub

    Private Function FormFields() As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim attributes As Dictionary(Of String, String) = TagAttributes(input.Value)
            Dim type As String = If(attributes.ContainsKey("type"), attributes("type"), "text")
            ' As a browser does, nameless, disabled, submit, image and unticked inputs are left
            ' out; an input with no type counts as text.
            If Not attributes.ContainsKey("name") OrElse attributes.ContainsKey("disabled") OrElse type = "submit" OrElse type = "image" OrElse
                (type = "checkbox" AndAlso Not attributes.ContainsKey("checked")) Then Continue For
            ' A ticked box posts 'on' whatever its value attribute says.
            fields(attributes("name")) = If(type = "checkbox", "on", If(attributes.ContainsKey("value"), attributes("value"), ""))
        Next
        For Each list As Match In Regex.Matches(Html, "<select name=""([^""]+)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            ' A list with no selected option posts an empty value; the pattern needs selected to
            ' come before value.
            fields(list.Groups(1).Value) = WebUtility.HtmlDecode(Regex.Match(list.Groups(2).Value, "<option selected=""selected"" value=""([^""]*)""").Groups(1).Value)
        Next
        Return fields
    End Function

    Private Shared Function TagAttributes(ByVal tag As String) As Dictionary(Of String, String)
        Dim attributes As New Dictionary(Of String, String)
        For Each attribute As Match In Regex.Matches(tag, "([\w-]+)=""([^""]*)""")
            ' Names are lowercased and the first occurrence wins; values are HTML-decoded.
            If Not attributes.ContainsKey(attribute.Groups(1).Value.ToLowerInvariant()) Then
                attributes.Add(attribute.Groups(1).Value.ToLowerInvariant(), WebUtility.HtmlDecode(attribute.Groups(2).Value))
            End If
        Next
        Return attributes
    End Function

    ' The value of the input whose id is given.
    Public Function Value(ByVal id As String) As String
        ' Takes the first input with that id; if none is found, the tag is empty and so the result
        ' is ''.
        Dim attributes As Dictionary(Of String, String) = TagAttributes(Regex.Match(Html, "<input\b[^>]*id=""" & id & """[^>]*>").Value)
        Return If(attributes.ContainsKey("value"), attributes("value"), "")
    End Function

    Public Function Options(ByVal id As String) As String()
        Dim list As String = Regex.Match(Html, "<select name=""" & id & """.*?</select>", RegexOptions.Singleline).Value
        ' Returns option texts, not values, in page order.
        Return Regex.Matches(list, "<option[^>]*>([^<]*)</option>").Cast(Of Match)().Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value)).ToArray()
    End Function

    ' The visits that the grid shows, in its order: the tests store each visit's number as its serial, which every row keeps.
    Public Function GridVisits() As String()
        ' Every data-vscslno attribute in the page counts, in document order.
        Return Regex.Matches(Html, "data-vscslno=""([^""]*)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    Public Function GridHeaders() As String()
        Return Regex.Matches(Html, "<th[^>]*>([^<]*)</th>").Cast(Of Match)().Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value)).ToArray()
    End Function

    ' The html of the grid row that shows the visit vsNo.
    Public Function GridRow(ByVal vsNo As String) As String
        ' The lookahead keeps the match from starting at an earlier row's <tr>, so only the row
        ' holding vsNo is returned; no such row gives ''.
        Return Regex.Match(Html, "<tr>(?:(?!</tr>).)*data-vscslno=""" & vsNo & """.*?</tr>", RegexOptions.Singleline).Value
    End Function
End Class
