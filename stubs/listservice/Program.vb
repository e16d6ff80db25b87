' STAND-IN: a small replacement for the national pilot list service, which cannot be reached from
' here. It listens on loopback and answers GET /listfunction.php?country=X with the pilots of that
' country from its own data file, in the reply format the program's "national list" download reads:
' STARTHERE, then per pilot "name*club*country*licence*frequency*channel*channel 2*age category--ES--<br>",
' then ENDHERE. Start: mono listservice.exe [port] [data file]   (defaults 8085, piloti.txt beside it);
' then point the program's list address box at http://127.0.0.1:<port>.
Module Program

    Sub Main(ByVal args As String())
        Dim port As String = If(args.Length > 0, args(0), "8085")
        Dim data As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "piloti.txt"))
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("list service on http://127.0.0.1:" & port & " from " & data)
        While True
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim odpoved As New StringBuilder
            If ctx.Request.Url.AbsolutePath.EndsWith("/listfunction.php") Then
                Dim stat As String = ctx.Request.QueryString("country")
                odpoved.Append("<html><body>STARTHERE")
                ' A data line is "name*club*country*licence*frequency*channel*channel 2*age category".
                For Each radek As String In File.ReadAllLines(data, Encoding.UTF8)
                    Dim pole As String() = radek.Split("*"c)
                    If pole.Length >= 8 AndAlso String.Equals(pole(2), stat, StringComparison.OrdinalIgnoreCase) Then
                        odpoved.Append(radek).Append("--ES--<br>")
                    End If
                Next
                odpoved.Append("ENDHERE</body></html>")
            Else
                ctx.Response.StatusCode = 404
            End If
            Dim bajty As Byte() = Encoding.UTF8.GetBytes(odpoved.ToString())
            ctx.Response.ContentType = "text/html; charset=utf-8"
            ctx.Response.ContentLength64 = bajty.Length
            ctx.Response.OutputStream.Write(bajty, 0, bajty.Length)
            ctx.Response.Close()
        End While
    End Sub

End Module
