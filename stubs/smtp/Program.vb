' SMTP stand-in: replaces the author's mail server that the About window's feedback (mailer.poslimiemail)
' is sent to. It listens on 127.0.0.1, speaks enough SMTP to take a message (EHLO/HELO, MAIL FROM,
' RCPT TO, DATA, RSET, NOOP, QUIT) and stores every message it accepts as a .eml file in a folder.
' Usage: mono smtp.exe FOLDER [PORT]   (PORT defaults to 2525; 0 takes a free port).
' It prints "listening on PORT" once it accepts connections and runs until it is killed.

Module Program
    Private slozka As String
    Private pocet As Integer = 0
    ' Latin-1 maps every byte to one character, so messages are stored byte for byte.
    Private ReadOnly kodovani As Encoding = Encoding.GetEncoding(28591)

    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: smtp.exe FOLDER [PORT]")
            Return 2
        End If
        slozka = Path.GetFullPath(args(0))
        Directory.CreateDirectory(slozka)
        Dim port As Integer = If(args.Length > 1, Integer.Parse(args(1)), 2525)
        Dim posluchac As New TcpListener(IPAddress.Loopback, port)
        posluchac.Start()
        Console.WriteLine("listening on " & CType(posluchac.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Do
            Dim klient As TcpClient = posluchac.AcceptTcpClient()
            Dim vlakno As New Thread(Sub() Obsluz(klient))
            vlakno.IsBackground = True
            vlakno.Start()
        Loop
    End Function

    ' One SMTP session.
    Private Sub Obsluz(klient As TcpClient)
        Try
            Using klient
                Dim proud As NetworkStream = klient.GetStream()
                Dim cti As New StreamReader(proud, kodovani)
                Dim pis As New StreamWriter(proud, kodovani)
                pis.NewLine = vbCrLf
                pis.AutoFlush = True
                pis.WriteLine("220 localhost SMTP stand-in ready")
                Dim odesilatel As String = Nothing
                Dim prijemci As New List(Of String)
                Do
                    Dim radek As String = cti.ReadLine()
                    If radek Is Nothing Then Exit Do
                    Dim prikaz As String = radek.ToUpperInvariant()
                    If prikaz.StartsWith("EHLO") OrElse prikaz.StartsWith("HELO") Then
                        odesilatel = Nothing
                        prijemci.Clear()
                        pis.WriteLine("250 localhost")
                    ElseIf prikaz.StartsWith("MAIL FROM:") Then
                        odesilatel = radek.Substring(10).Trim()
                        prijemci.Clear()
                        pis.WriteLine("250 2.1.0 OK")
                    ElseIf prikaz.StartsWith("RCPT TO:") Then
                        If odesilatel Is Nothing Then
                            pis.WriteLine("503 5.5.1 MAIL first")
                        Else
                            prijemci.Add(radek.Substring(8).Trim())
                            pis.WriteLine("250 2.1.5 OK")
                        End If
                    ElseIf prikaz = "DATA" Then
                        If prijemci.Count = 0 Then
                            pis.WriteLine("503 5.5.1 RCPT first")
                        Else
                            pis.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                            Dim zprava As New StringBuilder
                            zprava.Append("Return-Path: " & odesilatel & vbCrLf)
                            zprava.Append("Delivered-To: " & String.Join(", ", prijemci) & vbCrLf)
                            Do
                                Dim r As String = cti.ReadLine()
                                If r Is Nothing Then Return
                                If r = "." Then Exit Do
                                If r.StartsWith(".") Then r = r.Substring(1)
                                zprava.Append(r & vbCrLf)
                            Loop
                            Dim jmeno As String = Ulozit(zprava.ToString())
                            odesilatel = Nothing
                            prijemci.Clear()
                            pis.WriteLine("250 2.0.0 OK queued as " & jmeno)
                        End If
                    ElseIf prikaz = "RSET" Then
                        odesilatel = Nothing
                        prijemci.Clear()
                        pis.WriteLine("250 2.0.0 OK")
                    ElseIf prikaz.StartsWith("NOOP") Then
                        pis.WriteLine("250 2.0.0 OK")
                    ElseIf prikaz = "QUIT" Then
                        pis.WriteLine("221 2.0.0 Bye")
                        Exit Do
                    Else
                        pis.WriteLine("502 5.5.2 Command not implemented")
                    End If
                Loop
            End Using
        Catch ex As IOException
            ' the client went away
        End Try
    End Sub

    ' Writes the message under a new name (written aside first, so a reader never sees half a file).
    Private Function Ulozit(text As String) As String
        Dim jmeno As String = DateTime.Now.ToString("yyyyMMdd-HHmmss") & "-" & Interlocked.Increment(pocet).ToString("D4") & ".eml"
        Dim docasny As String = Path.Combine(slozka, jmeno & ".tmp")
        File.WriteAllText(docasny, text, kodovani)
        File.Move(docasny, Path.Combine(slozka, jmeno))
        Return jmeno
    End Function
End Module
