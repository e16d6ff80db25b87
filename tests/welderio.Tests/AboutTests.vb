''' <summary>
''' The About window's feedback: sent by e-mail to the SMTP stand-in (stubs/smtp, started here on a
''' free port that mailer.ini beside the program is pointed at), or kept in reply.txt while the
''' server cannot be reached and sent when the loader starts next.
''' </summary>
Public Class AboutTests
    Implements IDisposable

    Private ReadOnly ini As String = Path.Combine(Slozka, "mailer.ini")
    Private ReadOnly puvodniIni As String = File.ReadAllText(ini)
    Private ReadOnly posta As String = Path.Combine(Path.GetTempPath(), "welderio_about_posta")
    Private server As Process
    ' The default form instances of the thread it is read on (the UI thread).
    Private ReadOnly Property Formy As welderio.My.MyProject.MyForms
        Get
            Return welderio.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        If Directory.Exists(posta) Then Directory.Delete(posta, True)
        File.WriteAllText("reply.txt", "")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If server IsNot Nothing AndAlso Not server.HasExited Then server.Kill() : server.WaitForExit()
        If Directory.Exists(posta) Then Directory.Delete(posta, True)
        File.WriteAllText(ini, puvodniIni)
        File.WriteAllText("reply.txt", "")
    End Sub

    ' Starts the stand-in on a free port and points the program's mail setting at it.
    Private Sub SpustServer()
        server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Slozka, "smtp.exe") & """ """ & posta & """ 0") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        INIAccess.INIWrite(ini, "smtp", "port", server.StandardOutput.ReadLine().Split(" "c).Last())
    End Sub

    ' A port on which nothing listens: the stand-in is stopped.
    Private Sub ServerZastaven()
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        INIAccess.INIWrite(ini, "smtp", "port", CType(l.LocalEndpoint, Net.IPEndPoint).Port)
        l.Stop()
    End Sub

    Private Shared Sub Udalost(ByVal c As Control, ByVal metoda As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(metoda, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' Opens About from the loader, rates, writes the text and presses send; no message box may appear.
    Private Sub Napis(ByVal text As String, ByVal hvezda As PictureBox)
        Dim boxy = UI.Odpovidej(DialogResult.OK,
            Sub()
                Dim lo = Formy.loader
                lo.loader_soutezname = "at_soutez"
                lo.Show()
                lo.btnAbout.PerformClick()
                Assert.False(lo.Visible)
                Dim okno = Formy.about
                Assert.True(okno.Visible, "about shown")
                Udalost(hvezda, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                Udalost(hvezda, "OnClick", EventArgs.Empty)
                ' a click fixes the rating: hovering another star no longer changes it
                Udalost(okno.star5, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                okno.RichTextBox1.Text = text
                okno.Button1.PerformClick()
                Assert.True(okno.IsDisposed, "about closed")
                Assert.True(lo.Visible, "loader back")
            End Sub)
        Assert.Empty(boxy)
    End Sub

    Private Function PrijataPosta() As String()
        If Not Directory.Exists(posta) Then Return {}
        Return Directory.GetFiles(posta, "*.eml").Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    <Fact>
    Public Sub Feedback_from_About_arrives_with_contest_text_and_rating_and_reply_txt_is_emptied()
        SpustServer()
        UI.Run(Sub() Napis("Skvely program na souteze", Formy.about.star3))
        Dim zpravy = PrijataPosta()
        Assert.Single(zpravy)
        Assert.Contains("at_soutez" & vbCrLf & "Skvely program na souteze" & vbCrLf & "hodnoceni:3 / 5", zpravy(0))
        Assert.Equal("", File.ReadAllText("reply.txt").Trim())
    End Sub

    <Fact>
    Public Sub Feedback_written_while_the_server_is_down_stays_queued_and_goes_at_the_next_start()
        ServerZastaven()
        UI.Run(Sub() Napis("Psano bez spojeni", Formy.about.star1))
        Assert.Contains("Psano bez spojeni" & vbCrLf & "hodnoceni:1 / 5", File.ReadAllText("reply.txt"))

        SpustServer()
        UI.Run(Sub()
                   ' the next start: a new loader window loads
                   Formy.loader.Close()
                   Formy.loader.Show()
               End Sub)
        Dim zpravy = PrijataPosta()
        Assert.Single(zpravy)
        Assert.Contains("at_soutez" & vbCrLf & "Psano bez spojeni" & vbCrLf & "hodnoceni:1 / 5", zpravy(0))
        Assert.Equal("", File.ReadAllText("reply.txt").Trim())
    End Sub

End Class
