Imports System.Net
Imports System.Text.RegularExpressions

''' <summary>
''' Drives the page over HTTP as a browser does: signed in as one account, keeping the session
''' cookie, and posting the form back with its hidden fields and the values shown.
''' </summary>
Public Class Browser

    ''' <summary>
    ''' Open appends the domain ID to this path as it is, without URL-encoding it.
    ''' </summary>
    Public Const PagePath As String = "/admin/addomains/edit.aspx?ADDomainID="
    Private ReadOnly _baseUrl As String
    Private ReadOnly _user As String
    Private ReadOnly _cookies As New CookieContainer
    ''' <summary>
    ''' Only Open sets this, and Send posts back to it, so a Browser must Open a page before Click.
    ''' </summary>
    Private _url As String

    ''' <summary>
    ''' Status, Location and Html describe the last response only. Location is Nothing when that
    ''' response has no Location header, and Click rebuilds the form from Html.
    ''' </summary>
    Public Property Status As Integer
    Public Property Location As String
    Public Property Html As String

    Public Sub New(ByVal user As String, Optional ByVal siteVariable As String = "SITE_URL")
        _user = user
        ' The site comes from an environment variable, so one test can target a second,
        ' differently configured site (LOCKED_SITE_URL) with the same helper.
        _baseUrl = Environment.GetEnvironmentVariable(siteVariable)
    End Sub

    Public Sub Open(ByVal domainID As String)
        _url = _baseUrl & PagePath & domainID
        Send(Nothing)
    End Sub

    ''' <summary>Posts the form back through the named button, with the given fields changed.</summary>
    Public Sub Click(ByVal button As String, ParamArray ByVal changes As String())
        Dim fields As New Dictionary(Of String, String)
        ' Keeps named, enabled inputs, and for radio buttons only the checked one, as a browser
        ' submits them. Because Attributes only sees quoted attributes, "disabled" and "checked"
        ' count only when written as disabled="disabled" and checked="checked".
        For Each tag As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim a As Dictionary(Of String, String) = Attributes(tag.Value)
            If a.ContainsKey("name") AndAlso Not a.ContainsKey("disabled") AndAlso (a("type") <> "radio" OrElse a.ContainsKey("checked")) Then
                fields(a("name")) = If(a.ContainsKey("value"), a("value"), "")
            End If
        Next
        ' A drop-down posts the value of its selected option, read through Selected.
        For Each list As Match In Regex.Matches(Html, "<select name=""(\w+)"".*?</select>", RegexOptions.Singleline)
            fields(list.Groups(1).Value) = Selected(list.Groups(1).Value)
        Next
        ' __EVENTTARGET names the control the way __doPostBack sets it. The changes come as
        ' name/value pairs that overwrite the scraped values; for example, Click("SaveButton",
        ' "FQDN", "x") posts FQDN=x with every other field unchanged.
        fields("__EVENTTARGET") = button
        For i As Integer = 0 To changes.Length - 1 Step 2
            fields(changes(i)) = changes(i + 1)
        Next
        ' Only the values go through Uri.EscapeDataString; field names are sent as they stand.
        Send(String.Join("&", fields.Select(Function(f) f.Key & "=" & Uri.EscapeDataString(f.Value))))
    End Sub

    Private Sub Send(ByVal form As String)
        Dim request As HttpWebRequest = CType(WebRequest.Create(_url), HttpWebRequest)
        ' Redirects are not followed, so a test can assert the 302 and read its Location.
        request.AllowAutoRedirect = False
        request.CookieContainer = _cookies
        request.UserAgent = "Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/156.0.0.0 Safari/537.36"
        ' Sends Basic credentials with the account name as both user and password; for example,
        ' Browser("admin") sends "admin:admin" in Base64.
        request.Headers("Authorization") = "Basic " & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(_user & ":" & _user))
        If form IsNot Nothing Then
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            Dim body As Byte() = Text.Encoding.UTF8.GetBytes(form)
            request.GetRequestStream().Write(body, 0, body.Length)
        End If
        Dim response As HttpWebResponse
        Try
            ' Error statuses such as 404 or 500 arrive as a WebException, and its response is used
            ' so that Status records the code. A failure with no response at all still throws.
            response = CType(request.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            response = CType(ex.Response, HttpWebResponse)
        End Try
        Using reader As New IO.StreamReader(response.GetResponseStream())
            Status = response.StatusCode
            Location = response.Headers("Location")
            Html = reader.ReadToEnd()
        End Using
        response.Close()
    End Sub

    ''' <summary>The attributes of the first tag with the given id, decoded.</summary>
    Public Function Element(ByVal id As String) As Dictionary(Of String, String)
        ' The id goes into the pattern without escaping. When nothing matches, Attributes gets ""
        ' and returns an empty dictionary, so indexing "value" or "src" then throws
        ' KeyNotFoundException.
        Return Attributes(Regex.Match(Html, "<\w+ [^>]*\bid=""" & id & """[^>]*>").Value)
    End Function

    Public Function Field(ByVal name As String) As String
        ' Looks the field up by its id, not by its posted name.
        Return Element(name)("value")
    End Function

    ''' <summary>The options of a drop-down, each as value, text and title.</summary>
    Public Function Options(ByVal name As String) As List(Of String())
        Dim list As String = Regex.Match(Html, "<select name=""" & name & """.*?</select>", RegexOptions.Singleline).Value
        ' Each option becomes {value, HTML-decoded text, title or ""}, so the tests read index 1
        ' for the text and index 2 for the tooltip.
        Return Regex.Matches(list, "(<option [^>]*>)(.*?)</option>").Cast(Of Match)().
            Select(Function(m) New String() {Attributes(m.Groups(1).Value)("value"), WebUtility.HtmlDecode(m.Groups(2).Value),
                   If(Attributes(m.Groups(1).Value).ContainsKey("title"), Attributes(m.Groups(1).Value)("title"), "")}).ToList()
    End Function

    Public Function Selected(ByVal name As String) As String
        Dim list As String = Regex.Match(Html, "<select name=""" & name & """.*?</select>", RegexOptions.Singleline).Value
        ' Takes the first option tag that contains "selected" anywhere in it. With none selected,
        ' the empty match leads to a KeyNotFoundException.
        Return Attributes(Regex.Match(list, "<option [^>]*selected[^>]*>").Value).Item("value")
    End Function

    ''' <summary>The checked radio button's value; where several are marked, the last, as a browser shows.</summary>
    Public Function Checked(ByVal name As String) As String
        ' Last() throws InvalidOperationException when no input with this name is checked.
        Return Attributes(Regex.Matches(Html, "<input [^>]*name=""" & name & """[^>]*checked[^>]*>").Cast(Of Match)().Last().Value)("value")
    End Function

    Private Shared Function Attributes(ByVal tag As String) As Dictionary(Of String, String)
        ' Only name="value" pairs in double quotes are parsed, so bare or single-quoted attributes
        ' are missing from the result. If a tag repeats an attribute name, ToDictionary throws.
        Return Regex.Matches(tag, "(\w+)=""([^""]*)""").Cast(Of Match)().
            ToDictionary(Function(m) m.Groups(1).Value, Function(m) WebUtility.HtmlDecode(m.Groups(2).Value))
    End Function

End Class
