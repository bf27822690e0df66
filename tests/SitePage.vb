''' <summary>
''' The Diet Booking page as the served site (SITE_URL) returns it, with the values that its form
''' posts back, as a browser would send them.
''' </summary>
Public Class SitePage
    Public Shared ReadOnly Url As String = Environment.GetEnvironmentVariable("SITE_URL") & "/Dietary/DietBookingNew.aspx"

    Public ReadOnly Html As String
    Public ReadOnly Fields As New Dictionary(Of String, String)

    Public Sub New(ByVal html As String)
        Me.Html = html
        For Each tag As Match In Regex.Matches(html, "<input\b[^>]*>|<select\b.*?</select>", RegexOptions.Singleline)
            Dim name = Attribute(tag.Value, "name")
            Dim type = Attribute(tag.Value, "type")
            If name Is Nothing OrElse {"submit", "button", "image"}.Contains(type) Then Continue For
            If type = "checkbox" Then
                If tag.Value.Contains("checked=") Then Fields(name) = "on"
            ElseIf tag.Value.StartsWith("<select") Then
                Dim options = Regex.Matches(tag.Value, "<option\b[^>]*>").Cast(Of Match)()
                Dim chosen = If(options.FirstOrDefault(Function(o) o.Value.Contains("selected=")), options.FirstOrDefault())
                If chosen IsNot Nothing Then Fields(name) = Attribute(chosen.Value, "value")
            Else
                Fields(name) = If(Attribute(tag.Value, "value"), "")
            End If
        Next
    End Sub

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim found = Regex.Match(tag.Substring(0, tag.IndexOf(">"c)), "\s" & name & "=""([^""]*)""")
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    Public Shared Function Open() As SitePage
        Using client As New WebClient()
            Return New SitePage(client.DownloadString(Url))
        End Using
    End Function

    ''' <summary>
    ''' Posts the form back with the given changes, as a full postback. A change "name=value" sets
    ''' the field of that name, or the one whose name ends with "$name"; a change without "=" clicks
    ''' the image button whose name ends with "$" and it.
    ''' </summary>
    Public Function Post(ParamArray changes() As String) As SitePage
        Return New SitePage(Send(changes, False))
    End Function

    ''' <summary>Posts the form back as UpdatePanel1's async postback and returns the delta.</summary>
    Public Function PostAsync(ParamArray changes() As String) As String
        Return Send(changes, True)
    End Function

    Private Function Send(ByVal changes() As String, ByVal async As Boolean) As String
        Dim form As New Dictionary(Of String, String)(Fields)
        For Each change In changes
            Dim parts = change.Split({"="c}, 2)
            If parts.Length = 2 Then
                form(If(Fields.Keys.FirstOrDefault(Function(key) key.EndsWith("$" & parts(0))), parts(0))) = parts(1)
            Else
                Dim button = Regex.Match(Html, "name=""([^""]*\$" & Regex.Escape(change) & ")""").Groups(1).Value
                form(button & ".x") = "1"
                form(button & ".y") = "1"
            End If
        Next
        Using client As New WebClient()
            client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
            If async Then client.Headers("X-MicrosoftAjax") = "Delta=true"
            Return client.UploadString(Url, String.Join("&", form.Select(Function(p) WebUtility.UrlEncode(p.Key) & "=" & WebUtility.UrlEncode(p.Value))))
        End Using
    End Function

    ''' <summary>The values of the fields whose name ends with "$" and the ID, in page order.</summary>
    Public Function Values(ByVal id As String) As String()
        Return Fields.Where(Function(p) p.Key.EndsWith("$" & id)).Select(Function(p) p.Value).ToArray()
    End Function
End Class
