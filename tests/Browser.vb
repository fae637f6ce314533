Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web

' Opens the page and posts its form back as a browser does, signed in with basic authentication.
Public Class Browser
    Private ReadOnly _url As String
    Private ReadOnly _authorization As String
    ''' <summary>
    ''' One cookie jar serves every request and keeps the server's session cookie, so Post reaches
    ''' the session that Open started.
    ''' </summary>
    Private ReadOnly _cookies As New CookieContainer

    ''' <summary>
    ''' Status, Location and Html are overwritten by each request. Post reads its form from Html, so
    ''' it always works on the last page fetched.
    ''' </summary>
    Public Status As Integer
    Public Location As String
    Public Html As String

    Public Sub New(site As Site, user As String, password As String)
        _url = "http://127.0.0.1:" & site.Port & "/admin/users/add.aspx"
        ' The Basic credentials are sent up front with every request rather than after a
        ' challenge.
        _authorization = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(user & ":" & password))
    End Sub

    Public Sub Open()
        Send(Nothing)
    End Sub

    ' Posts what the form holds (hidden, text and password inputs, selected options), with the
    ' given name and value pairs in place of the fields of those names.
    Public Sub Post(ParamArray changes() As String)
        Dim fields As New List(Of KeyValuePair(Of String, String))
        For Each input As Match In Regex.Matches(Html, "<input [^>]*>")
            Dim attributes As Dictionary(Of String, String) = ReadAttributes(input.Value)
            ' Only these three input types are posted, so a button press must be given in changes
            ' as the button's name and value. Every input needs a type, and each input of these
            ' types needs a name, or the dictionary lookup throws.
            If {"hidden", "text", "password"}.Contains(attributes("type")) Then
                fields.Add(New KeyValuePair(Of String, String)(attributes("name"), If(attributes.ContainsKey("value"), attributes("value"), "")))
            End If
        Next
        ' Only selects whose name is the first attribute are found. This holds for the combo and
        ' list box here, since they add name before the base attributes. A multiple select adds
        ' one pair per selected option.
        For Each selectTag As Match In Regex.Matches(Html, "<select name=""([^""]+)""")
            For Each item In Options(selectTag.Groups(1).Value).Where(Function(o) o.Selected)
                fields.Add(New KeyValuePair(Of String, String)(selectTag.Groups(1).Value, item.Value))
            Next
        Next
        Dim names As New List(Of String)
        ' changes holds name, value pairs, and an odd count throws at changes(index + 1). Every
        ' field with a changed name is removed first, so naming one field twice posts both values,
        ' as a multiple select does.
        For index As Integer = 0 To changes.Length - 1 Step 2
            names.Add(changes(index))
        Next
        fields.RemoveAll(Function(f) names.Contains(f.Key))
        For index As Integer = 0 To changes.Length - 1 Step 2
            fields.Add(New KeyValuePair(Of String, String)(changes(index), changes(index + 1)))
        Next
        Send(String.Join("&", fields.Select(Function(f) HttpUtility.UrlEncode(f.Key) & "=" & HttpUtility.UrlEncode(f.Value))))
    End Sub

    Public Function Options(name As String) As List(Of (Value As String, Text As String, Selected As Boolean))
        Dim list As New List(Of (Value As String, Text As String, Selected As Boolean))
        ' The non-greedy match with Singleline stops at the first </select> after the name. When
        ' nothing matches, Value is "" and the list comes back empty.
        Dim selectTag As Match = Regex.Match(Html, "<select name=""" & name & """.*?</select>", RegexOptions.Singleline)
        For Each item As Match In Regex.Matches(selectTag.Value, "<option ([^>]*)>(.*?)</option>", RegexOptions.Singleline)
            Dim attributes As Dictionary(Of String, String) = ReadAttributes(item.Groups(1).Value)
            list.Add((attributes("value"), HttpUtility.HtmlDecode(item.Groups(2).Value.Trim()), attributes.ContainsKey("selected")))
        Next
        Return list
    End Function

    Public Function Texts(name As String) As String()
        Return Options(name).Select(Function(o) o.Text).ToArray()
    End Function

    Public Function SelectedText(name As String) As String
        ' Throws when no option carries selected.
        Return Options(name).First(Function(o) o.Selected).Text
    End Function

    Public Function Shows(id As String) As Boolean
        ' True when the id appears anywhere in the html, so controls in a hidden page view of
        ' RadMultiPage still count as shown.
        Return Html.Contains("id=""" & id & """")
    End Function

    Private Shared Function ReadAttributes(tag As String) As Dictionary(Of String, String)
        ' Only double-quoted attributes are read. An attribute named twice in one tag makes
        ' ToDictionary throw.
        Return Regex.Matches(tag, "([\w-]+)=""([^""]*)""").Cast(Of Match)().ToDictionary(Function(m) m.Groups(1).Value, Function(m) HttpUtility.HtmlDecode(m.Groups(2).Value))
    End Function

    Private Sub Send(body As String)
        Dim request As HttpWebRequest = WebRequest.Create(_url)
        ' Redirects are not followed, so a test sees the 302 and its Location, such as the
        ' redirect to the session-expired page.
        request.AllowAutoRedirect = False
        request.CookieContainer = _cookies
        request.Headers("Authorization") = _authorization
        If body IsNot Nothing Then
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
            request.GetRequestStream().Write(bytes, 0, bytes.Length)
        End If
        Dim response As HttpWebResponse
        Try
            response = request.GetResponse()
        Catch ex As WebException When ex.Response IsNot Nothing
            response = ex.Response
        End Try
        Using response
            Status = response.StatusCode
            Location = response.Headers("Location")
            Using reader As New StreamReader(response.GetResponseStream())
                Html = reader.ReadToEnd()
            End Using
        End Using
    End Sub
End Class
