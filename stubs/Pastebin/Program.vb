' Local stand-in for the Pastebin API (api_login.php, api_post.php, and the pastes' own addresses),
' which can't be reached from here. Run: mono Pastebin.exe PORT user:password [user:password ...]

Module Program
    Private Class Paste
        Public Code, Name, Format, Owner As String
        Public IsPrivate As Boolean
        Public Expires As Date
    End Class

    Private ReadOnly accounts As New Dictionary(Of String, String)
    Private ReadOnly userKeys As New Dictionary(Of String, String)
    Private ReadOnly pastes As New Dictionary(Of String, Paste)

    Sub Main(args As String())
        For Each account In args.Skip(1)
            Dim parts = account.Split({":"c}, 2)
            accounts(parts(0)) = parts(1)
        Next
        Dim listener As New HttpListener()
        Dim prefix As String = "http://127.0.0.1:" & args(0) & "/"
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Pastebin stand-in on " & prefix)
        Do
            Dim context = listener.GetContext()
            Dim status As Integer = 200, answer As String
            Try
                answer = Handle(context.Request, prefix, status)
            Catch ex As Exception
                status = 500
                answer = ex.Message
            End Try
            context.Response.StatusCode = status
            context.Response.ContentType = "text/plain; charset=utf-8"
            Dim bytes = System.Text.Encoding.UTF8.GetBytes(answer)
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    ' Form fields as the program sends them: the user name is not URL-encoded, so only '&' and '=' split.
    Private Function Fields(body As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For Each pair In body.Split("&"c).Where(Function(p) p.Contains("="))
            Dim i As Integer = pair.IndexOf("=")
            result(pair.Substring(0, i)) = WebUtility.UrlDecode(pair.Substring(i + 1))
        Next
        Return result
    End Function

    Private Function Field(form As Dictionary(Of String, String), name As String) As String
        Return If(form.ContainsKey(name), form(name), "")
    End Function

    Private Function Handle(request As HttpListenerRequest, prefix As String, ByRef status As Integer) As String
        Dim path As String = request.Url.AbsolutePath
        If request.HttpMethod = "GET" Then
            Dim id As String = path.TrimStart("/"c)
            ' Gives raw text at the paste's own address, where pastebin.com serves a page and
            ' keeps the raw text under /raw/.
            If pastes.ContainsKey(id) AndAlso pastes(id).Expires > Date.Now Then Return pastes(id).Code
            status = 404
            Return "Not Found"
        End If
        Dim form As Dictionary(Of String, String)
        Using reader As New IO.StreamReader(request.InputStream, System.Text.Encoding.UTF8)
            form = Fields(reader.ReadToEnd())
        End Using
        If path.EndsWith("/api_login.php") Then
            Dim user As String = Field(form, "api_user_name")
            If Not accounts.ContainsKey(user) OrElse accounts(user) <> Field(form, "api_user_password") Then Return "Bad API request, invalid login"
            If Not userKeys.ContainsValue(user) Then userKeys(Guid.NewGuid().ToString("N")) = user
            Return userKeys.First(Function(k) k.Value = user).Key
        ElseIf path.EndsWith("/api_post.php") Then
            ' No api_dev_key is checked here; the real api_post.php rejects a request without a
            ' valid one.
            If Field(form, "api_option") <> "paste" Then Return "Bad API request, invalid api_option"
            Dim key As String = Field(form, "api_user_key")
            If key <> "" AndAlso Not userKeys.ContainsKey(key) Then Return "Bad API request, invalid api_user_key"
            ' Only five lifetimes are accepted; the real API also takes 1W, 2W, 6M and 1Y, which
            ' this stub rejects.
            Dim lifetime As New Dictionary(Of String, TimeSpan) From {
                {"N", TimeSpan.MaxValue}, {"10M", TimeSpan.FromMinutes(10)}, {"1H", TimeSpan.FromHours(1)},
                {"1D", TimeSpan.FromDays(1)}, {"1M", TimeSpan.FromDays(30)}}
            Dim expiry As String = Field(form, "api_paste_expire_date")
            If expiry = "" Then expiry = "N"
            If Not lifetime.ContainsKey(expiry) Then Return "Bad API request, invalid api_expire_date"
            ' Any api_paste_private other than 0 counts as private here, where Pastebin tells 1
            ' (unlisted) apart from 2 (private).
            Dim paste As New Paste With {
                .Code = Field(form, "api_paste_code"), .Name = Field(form, "api_paste_name"),
                .Format = Field(form, "api_paste_format"), .IsPrivate = Field(form, "api_paste_private") <> "0",
                .Owner = If(key = "", "guest", userKeys(key)),
                .Expires = If(expiry = "N", Date.MaxValue, Date.Now.Add(lifetime(expiry)))}
            Dim id As String = Guid.NewGuid().ToString("N").Substring(0, 8)
            pastes(id) = paste
            Console.WriteLine("paste {0}: ""{1}"" {2} {3} until {4} by {5}", id, paste.Name, paste.Format, If(paste.IsPrivate, "private", "public"), paste.Expires, paste.Owner)
            Return prefix & id
        End If
        status = 404
        Return "Not Found"
    End Function
End Module
