' Stand-in for the vendor's registration page (http://registration.example/Software.aspx),
' which is a sign-in service that can't be had here. frmRegisterEmail loads that page in a
' WebBrowser and enables "Run Software" when the page title contains the program's process
' name, and keeps it off when the title contains "Try Again". This server serves a plain
' page with the same behaviour on this machine.
'
' Usage: mono RegistrationServer.exe [prefix]      (default prefix http://localhost:8085/)
'   GET  /Software.aspx  -> a form with one e-mail input named "email"
'   POST /Software.aspx  -> blank e-mail: title "Try Again ..." and the form again;
'                           otherwise: title "Registered - MZEasyDataBaseSchema"
'   anything else        -> 404
' Under Mono, Process.GetCurrentProcess.ProcessName for "mono MZEasyDataBaseSchema.exe" is
' "MZEasyDataBaseSchema" (the exe's file name without extension), so that is the title used.

Module RegistrationServer

    Const ProgramName As String = "MZEasyDataBaseSchema"
    Const PageName As String = "Software.aspx"

    Sub Main(args As String())
        Dim prefix = If(args.Length > 0, args(0), "http://localhost:8085/")
        If Not prefix.EndsWith("/") Then prefix &= "/"
        ' Path of the page under the prefix, e.g. "/Software.aspx" or "/reg/Software.aspx".
        Dim pagePath = New Uri(prefix.Replace("://+", "://localhost").Replace("://*", "://localhost")).AbsolutePath & PageName

        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Registration stand-in listening on " & prefix & " (page " & pagePath & ")")

        Do
            Dim ctx = listener.GetContext()
            Try
                HandleRequest(ctx, pagePath)
            Catch ex As Exception
                Console.WriteLine(Now.ToString("s") & " error: " & ex.Message)
                Try
                    ctx.Response.Abort()
                Catch
                End Try
            End Try
        Loop
    End Sub

    Sub HandleRequest(ctx As HttpListenerContext, pagePath As String)
        Dim req = ctx.Request
        Dim onPage = String.Equals(req.Url.AbsolutePath, pagePath, StringComparison.OrdinalIgnoreCase)
        Dim status = 200
        Dim html As String
        Dim note = ""

        If onPage AndAlso req.HttpMethod = "GET" Then
            html = Page("Registration", "<p>Enter your e-mail address to register.</p>" & Form())
        ElseIf onPage AndAlso req.HttpMethod = "POST" Then
            Dim body As String
            Using reader As New StreamReader(req.InputStream, If(req.ContentEncoding, Encoding.UTF8))
                body = reader.ReadToEnd()
            End Using
            Dim email = FormValue(body, "email").Trim()
            If email = "" Then
                note = "email blank -> Try Again"
                html = Page("Try Again - Registration", "<p>Please enter an e-mail address.</p>" & Form())
            Else
                note = "email " & email & " -> registered"
                html = Page("Registered - " & ProgramName,
                            "<p>Thank you. " & WebUtility.HtmlEncode(email) & " is registered for " & ProgramName & ".</p>" &
                            "<p>You can now press Run Software.</p>")
            End If
        Else
            status = 404
            html = Page("Not Found", "<p>Not found.</p>")
        End If

        Dim bytes = Encoding.UTF8.GetBytes(html)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "text/html; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.OutputStream.Close()

        Console.WriteLine(Now.ToString("s") & " " & req.HttpMethod & " " & req.Url.PathAndQuery & " " & status & If(note = "", "", " (" & note & ")"))
    End Sub

    ' Value of one field in an application/x-www-form-urlencoded body ("" if absent).
    Function FormValue(body As String, name As String) As String
        For Each pair In body.Split("&"c)
            Dim parts = pair.Split(New Char() {"="c}, 2)
            If WebUtility.UrlDecode(parts(0)) = name Then
                Return If(parts.Length > 1, WebUtility.UrlDecode(parts(1)), "")
            End If
        Next
        Return ""
    End Function

    Function Form() As String
        Return "<form method=""post"" action=""" & PageName & """>" &
               "<label>E-mail: <input type=""text"" name=""email"" size=""40""></label> " &
               "<input type=""submit"" value=""Register"">" &
               "</form>"
    End Function

    Function Page(title As String, content As String) As String
        Return "<!DOCTYPE html>" & vbCrLf &
               "<html><head><meta charset=""utf-8""><title>" & WebUtility.HtmlEncode(title) & "</title></head>" & vbCrLf &
               "<body><h1>" & WebUtility.HtmlEncode(title) & "</h1>" & vbCrLf & content & vbCrLf & "</body></html>" & vbCrLf
    End Function

End Module
