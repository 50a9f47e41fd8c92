' A browser's part, for the tests: it gets the page, posts its form back as the page's links and buttons
' do (view state included) and reads the controls' values from the returned HTML.
Imports System.Text.RegularExpressions

''' <summary>
''' Acts as the browser for the tests. Open fetches the page with a GET, PostBack posts its form
''' back, and Value, Shows and IsDisabled read the last response. Html is the state they all share:
''' Send replaces it with every response body, and FormFields rebuilds the posted fields from it, so
''' view state and the values the page last rendered go with each post. Open must therefore come
''' before PostBack. One cookie container serves every request an instance makes, and redirects are
''' not followed.
''' </summary>
Public Class PageClient
    Private Const PageUrl As String = "http://localhost:8080/preferences/Default.aspx"
    Private ReadOnly cookies As New CookieContainer()

    Public Property Html As String = ""
    Public Property Location As String

    Public Function Open() As HttpStatusCode
        Return Send(Nothing)
    End Function

    ''' <summary>Posts the form as __doPostBack(target, argument) does, with the given name/value pairs changed.</summary>
    Public Function PostBack(target As String, argument As String, ParamArray changes As String()) As HttpStatusCode
        Dim fields As Dictionary(Of String, String) = FormFields()
        fields("__EVENTTARGET") = target
        fields("__EVENTARGUMENT") = argument
        ' Changes are name/value pairs applied after the event fields, so they override anything
        ' read from the HTML; {"URL", "one.example.com"} sets fields("URL"). An odd count fails on
        ' changes(i + 1).
        For i As Integer = 0 To changes.Length - 1 Step 2
            fields(changes(i)) = changes(i + 1)
        Next
        Return Send(String.Join("&", fields.Select(Function(field) WebUtility.UrlEncode(field.Key) & "=" & WebUtility.UrlEncode(field.Value))))
    End Function

    Private Function Send(form As String) As HttpStatusCode
        Dim request As HttpWebRequest = CType(WebRequest.Create(PageUrl), HttpWebRequest)
        request.CookieContainer = cookies
        ' A 302, such as Save and Close's, comes back as Found with its Location kept instead of
        ' being followed.
        request.AllowAutoRedirect = False
        If form IsNot Nothing Then
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            Using body As New StreamWriter(request.GetRequestStream())
                body.Write(form)
            End Using
        End If
        Dim response As HttpWebResponse
        Try
            response = CType(request.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            response = CType(ex.Response, HttpWebResponse)
        Catch ex As WebException
            Return 0
        End Try
        Using response
            Html = New StreamReader(response.GetResponseStream()).ReadToEnd()
            Location = response.Headers("Location")
            Return response.StatusCode
        End Using
    End Function

    ''' <summary>What the form posts: hidden and text inputs, checked radio buttons and enabled selects.</summary>
    Private Function FormFields() As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input[^>]*>")
            Dim name As String = Attribute(input.Value, "name")
            ' Every named input is kept except a radio button without checked=, so only the chosen
            ' radio of a group posts its value.
            If name Is Nothing OrElse (Attribute(input.Value, "type") = "radio" AndAlso Not input.Value.Contains("checked=")) Then Continue For
            fields(name) = If(Attribute(input.Value, "value"), "")
        Next
        For Each list As Match In Regex.Matches(Html, "<select[^>]*>")
            If Not list.Value.Contains("disabled=") Then fields(Attribute(list.Value, "name")) = SelectedOption(Attribute(list.Value, "name"))
        Next
        Return fields
    End Function

    ''' <summary>What the named input would post, or the selected option of a disabled select.</summary>
    Public Function Value(name As String) As String
        Dim field As String = Nothing
        ' A name that is not among the posted fields falls back to its select's chosen option;
        ' with no such select the result is an empty string.
        Return If(FormFields().TryGetValue(name, field), field, SelectedOption(name))
    End Function

    Private Function SelectedOption(name As String) As String
        Dim options As String = Regex.Match(Html, $"<select[^>]*name=""{name}""[^>]*>(.*?)</select>", RegexOptions.Singleline).Groups(1).Value
        Dim chosen As Match = Regex.Match(options, "<option value=""([^""]*)"" selected=")
        Return WebUtility.HtmlDecode(If(chosen.Success, chosen, Regex.Match(options, "<option value=""([^""]*)""")).Groups(1).Value)
    End Function

    Public Function Shows(id As String) As Boolean
        Return Html.Contains($"id=""{id}""")
    End Function

    Public Function IsDisabled(name As String) As Boolean
        Return Regex.IsMatch(Html, $"<select[^>]*name=""{name}""[^>]*disabled=")
    End Function

    Private Shared Function Attribute(tag As String, name As String) As String
        ' The leading \s keeps name= from matching inside data-name=; only double-quoted values
        ' are found, and anything else gives Nothing.
        Dim found As Match = Regex.Match(tag, $"\s{name}=""([^""]*)""")
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function
End Class
