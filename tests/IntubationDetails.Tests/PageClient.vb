' Drives NS/IntubationDetails.aspx over HTTP as a browser does a full postback: each post sends back
' the fields of the last response (__VIEWSTATE and __EVENTVALIDATION among them) with the given changes.
Public Class PageClient
    Private ReadOnly _url As String
    Public Property Html As String

    Public Sub New(ByVal ptNo As String, ByVal ipNo As String, ByVal admitDate As String)
        Me.New("Pt_No=" & ptNo & "&IpNo=" & ipNo & "&AdmitDate=" & admitDate & "&Cmodule=NS&DoCode=D001")
    End Sub

    ' Opens the page with the given query string.
    Public Sub New(ByVal query As String)
        _url = "http://127.0.0.1:8080/NS/IntubationDetails.aspx?" & query
        Using web As New WebClient()
            Html = web.DownloadString(_url)
        End Using
    End Sub

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim m As Match = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(m.Success, WebUtility.HtmlDecode(m.Groups(1).Value), Nothing)
    End Function

    ' The fields that a browser would send: inputs other than buttons, each list's selected option, text areas.
    Public Function Fields() As NameValueCollection
        Dim form As New NameValueCollection
        For Each tag As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim name As String = Attribute(tag.Value, "name")
            If name IsNot Nothing AndAlso Not {"submit", "button", "image"}.Contains(Attribute(tag.Value, "type")) Then
                form(name) = If(Attribute(tag.Value, "value"), "")
            End If
        Next
        For Each list As Match In Regex.Matches(Html, "<select\b[^>]*>[\s\S]*?</select>")
            Dim selected As Match = Regex.Match(list.Value, "<option selected=""selected""[^>]*>")
            form(Attribute(list.Value, "name")) = Attribute(If(selected.Success, selected.Value, Regex.Match(list.Value, "<option[^>]*>").Value), "value")
        Next
        For Each area As Match In Regex.Matches(Html, "<textarea\b[^>]*>([^<]*)</textarea>")
            form(Attribute(area.Value, "name")) = WebUtility.HtmlDecode(area.Groups(1).Value).TrimStart(ChrW(13)).TrimStart(ChrW(10))
        Next
        Return form
    End Function

    ' Posts the form with the given name and value pairs set, such as the clicked button.
    Public Sub Post(ByVal ParamArray nameValuePairs() As String)
        Dim form As NameValueCollection = Fields()
        For i As Integer = 0 To nameValuePairs.Length - 1 Step 2
            form(nameValuePairs(i)) = nameValuePairs(i + 1)
        Next
        Using web As New WebClient()
            Html = Text.Encoding.UTF8.GetString(web.UploadValues(_url, form))
        End Using
    End Sub

    ' The text of the element with that id, tags left out and white space collapsed.
    Public Function TextOf(ByVal id As String) As String
        Return Plain(Regex.Match(Html, "id=""" & id & """[^>]*>([\s\S]*?)</div>").Groups(1).Value)
    End Function

    ' The rows that View Previous lists, each as its text.
    Public Function ListRows() As String()
        Dim body As String = Regex.Match(Html, "<tbody>([\s\S]*?)</tbody>").Groups(1).Value
        Return Regex.Matches(body, "<tr>([\s\S]*?)</tr>").Cast(Of Match)().Select(Function(m) Plain(m.Groups(1).Value)).ToArray()
    End Function

    Private Shared Function Plain(ByVal html As String) As String
        Return WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(html, "<[^>]+>", " "), "\s+", " ")).Trim()
    End Function
End Class
