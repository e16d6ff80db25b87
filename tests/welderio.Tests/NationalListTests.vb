Imports welderio.My

''' <summary>The national pilot list downloaded with nova_soutez's Button6 from the list service stand-in: three downloads in one run, then one with the service gone; no busy window left.</summary>
Public Class NationalListTests

    <Fact>
    Public Sub Button6_fills_the_national_list_with_the_chosen_countrys_pilots_and_new_ids()
        ' Button6 rewrites default_data.ini and the national list, so both are read here and
        ' restored in the outer Finally.
        Dim vychozi As String = Path.Combine(Slozka, "default_data.ini")
        Dim puvodniIni As String = File.ReadAllText(vychozi)
        Dim narodni As String = Path.Combine(Slozka, "sorg_users_cz.xml")
        Dim puvodniNarodni As String = File.ReadAllText(narodni)
        ' Each line of piloti.txt is split on '*'. Field 0 is the name shown in the list, field 2
        ' the country and field 3 the national licence.
        Dim data As String() = File.ReadAllLines(Path.Combine(Slozka, "piloti.txt"))
        ' Port 0 makes the system pick a free port. The listener is stopped at once and the number
        ' is passed to the service.
        Dim volny As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        volny.Start()
        Dim port As Integer = CType(volny.LocalEndpoint, Net.IPEndPoint).Port
        volny.Stop()
        Dim sluzba As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Slozka, "listservice.exe") & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the service prints its first line, so the downloads wait for it.
        sluzba.StandardOutput.ReadLine()
        Try
            UI.Run(Sub()
                       MyProject.Forms.loader.Show()
                       MyProject.Forms.loader.btnseznam.PerformClick()
                       Dim n = MyProject.Forms.nova_soutez
                       Try
                           n.rseuserlist.Text = "http://127.0.0.1:" & port
                           ' CZE comes twice because the second download must replace the first
                           ' rather than add to it, and must still take new ids.
                           For Each stat As String In {"CZE", "CZE", "SVK"}
                               ' This is autoincrement before the download, or 50 if it is absent.
                               Dim pred As Integer = CInt(INIAccess.INIRead(vychozi, "base", "autoincrement", "50"))
                               n.vyberstatu.SelectedItem = stat
                               Dim hlaseni = UI.Odpovidej(DialogResult.OK, Sub() n.Button6.PerformClick(), 500)
                               ' The only message shown must be the loader's lng_done text, and
                               ' the busy window named pracuji must be gone afterwards.
                               Assert.Equal({MyProject.Forms.loader.lng_done}, hlaseni.ToArray())
                               Assert.DoesNotContain("pracuji", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name))
                               Dim piloti = data.Select(Function(r) r.Split("*"c)).Where(Function(p) p(2) = stat).ToList()
                               ' Names are compared sorted, so the list's order does not matter.
                               Assert.Equal(piloti.Select(Function(p) p(0)).OrderBy(Function(s) s).ToArray(), n.ListBox1_databaze.Items.Cast(Of String).OrderBy(Function(s) s).ToArray())
                               Assert.Equal(CStr(pred + piloti.Count), INIAccess.INIRead(vychozi, "base", "autoincrement", ""))
                               Dim doc As New XmlDocument
                               doc.Load(narodni)
                               Dim uzly = doc.SelectNodes("sorgdata/uzivatel").Cast(Of XmlNode).ToList()
                               ' The national file must hold just this download's pilots, numbered
                               ' from pred+1 in the order of piloti.txt. Their licences must
                               ' follow in that same order.
                               Assert.Equal(Enumerable.Range(pred + 1, piloti.Count).Select(Function(i) CStr(i)).ToArray(), uzly.Select(Function(u) u.Attributes("id").Value).ToArray())
                               Assert.Equal(piloti.Select(Function(p) p(3)).ToArray(), uzly.Select(Function(u) u.SelectSingleNode("licencenat").InnerText).ToArray())
                           Next
                           ' The service gone: the failure is reported and the busy window closed.
                           sluzba.Kill()
                           ' Waiting for exit makes sure the service is gone before the button is
                           ' pressed.
                           sluzba.WaitForExit()
                           Dim chyba = UI.Odpovidej(DialogResult.OK, Sub() n.Button6.PerformClick(), 500)
                           Assert.Single(chyba)
                           ' There must be exactly one message, and it must not be the done text.
                           Assert.NotEqual(MyProject.Forms.loader.lng_done, chyba(0))
                           Assert.DoesNotContain("pracuji", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name))
                       Finally
                           n.Close()
                       End Try
                   End Sub)
        Finally
            ' Kills the service if a failure left it running, then restores both files.
            If Not sluzba.HasExited Then sluzba.Kill()
            File.WriteAllText(vychozi, puvodniIni)
            File.WriteAllText(narodni, puvodniNarodni)
        End Try
    End Sub

End Class
