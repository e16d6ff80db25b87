''' <summary>
''' The contest clock on core's "Čas" page. The timers' tick code (core.posun_hodiny) is driven in
''' steps of one second; only the follow-up test runs the clock's own timer on the wall clock.
''' </summary>
Public Class ClockTests

    ''' <summary>
    ''' Gives the default form instances. Every use here runs inside UI.Run on the UI thread.
    ''' </summary>
    Private Shared ReadOnly Property Okna As welderio.My.MyProject.MyForms
        Get
            Return welderio.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Contest files live in the souteze folder, one level above the program folder.
    ''' </summary>
    Private Shared ReadOnly souteze As String = Path.Combine(Slozka, "..", "souteze")

    ''' <summary>
    ''' Writes the contest ct_soutez (F5J, working time base m:s / final m:s) and, if given, its clock
    ''' setup in ct_soutez_data.ini and further data elements, then opens it from the loader as a user would.
    ''' </summary>
    Private Shared Sub Otevri(ByVal cas As String, ByVal odpocet As Boolean, Optional ByVal setup As String = Nothing, Optional ByVal data As String = "")
        Directory.CreateDirectory(souteze)
        ' "10:00 15:00" splits on space and colon into four parts: base minutes 10, base seconds
        ' 00, final minutes 15 and final seconds 00, in the order the XML elements use.
        Dim t() As String = cas.Split(" "c, ":"c)
        File.WriteAllText(Path.Combine(souteze, "ct_soutez.xml"), "<?xml version=""1.0"" encoding=""utf-8""?><sorgdata><data><desc>Hodiny</desc><typ>F5J</typ>" &
            $"<last10basem>{t(0)}</last10basem><last10bases>{t(1)}</last10bases><last10finm>{t(2)}</last10finm><last10fins>{t(3)}</last10fins>" &
            $"<reversetime>{odpocet}</reversetime>{data}</data><uzivatel id=""1""><id>1</id><jmeno>Pilot</jmeno></uzivatel></sorgdata>")
        If setup IsNot Nothing Then
            Dim k() As String = {"prepstart", "prepstop", "afterw", "afterp"}
            ' The setup string holds one digit per key, in the order prepstart, prepstop, afterw,
            ' afterp. Select's index overload pairs key i with character i, so "3323" writes
            ' prepstart=3, prepstop=3, afterw=2 and afterp=3.
            File.WriteAllLines(Path.Combine(souteze, "ct_soutez_data.ini"), {"[base]"}.Concat(k.Select(Function(x, i) x & "=" & setup(i))).ToArray())
        End If
        Dim l = Okna.loader
        l.Show()
        l.nacti_souteze()
        ' Loader entries begin with the file name and " - ", so the contest is picked by that
        ' prefix. First throws if the entry is missing.
        l.lstFiles.SelectedItem = l.lstFiles.Items.Cast(Of String).First(Function(s) s.StartsWith("ct_soutez - "))
        l.btnotevrit.PerformClick()
        Okna.core.TabControl1.SelectedTab = Okna.core.TabPage5
    End Sub

    Private Shared Sub Zavri()
        ' Both timers are switched off before core closes, and every big clock window is closed.
        ' All ct_soutez* files are then deleted, so the next test writes fresh ones.
        Okna.core.Timer1.Enabled = False
        Okna.core.Timer2.Enabled = False
        Okna.core.Close()
        For Each f In Application.OpenForms.OfType(Of velke_hodiny).ToList()
            f.Close()
        Next
        For Each f In Directory.GetFiles(souteze, "ct_soutez*")
            File.Delete(f)
        Next
    End Sub

    Private Shared Function Prah(ByVal klic As String) As Integer
        ' The "?" default makes CInt throw when the F5J key is missing, so a missing key fails the
        ' test instead of yielding a number.
        Return CInt(INIAccess.INIRead(Path.Combine(Slozka, "definice_pravidel.ini"), "F5J", klic, "?"))
    End Function

    ''' <summary>"00:00" for a number of seconds.</summary>
    Private Shared Function Mmss(ByVal s As Integer) As String
        ' Integer division gives minutes and Mod gives seconds, each padded to two digits: 605
        ' becomes "10:05".
        Return $"{s \ 60:00}:{s Mod 60:00}"
    End Function

    <Fact>
    Public Sub Working_time_counts_changes_colour_at_the_thresholds_and_stops_at_its_length_or_by_the_button()
        UI.Run(Sub()
                   ' Base working time 10:00 is 600 seconds, counting up. Setup "3333" gives
                   ' afterw 3, which the next line checks through timemachine_afterwtype.
                   Otevri("10:00 15:00", False, "3333")
                   Try
                       Dim c = Okna.core
                       Assert.Equal(3, c.timemachine_afterwtype)
                       c.pracovni_start_z.PerformClick()
                       Assert.True(c.Timer1.Enabled)
                       Assert.False(c.Timer2.Enabled)
                       Assert.Equal("zakladni", c.kdemabezetcas)
                       Assert.Equal("00:00", c.Label979.Text)
                       ' Each colour change: the second it happens at and the colour.
                       Dim zmeny As New List(Of String) From {"0 " & c.Label979.ForeColor.Name}
                       ' Each step advances one second and checks the text. A colour change is
                       ' recorded with its second, and Timer1 must stay on through second 599 and
                       ' be off at 600.
                       For s As Integer = 1 To 600
                           Dim barva As Color = c.Label979.ForeColor
                           c.posun_hodiny(TimeSpan.FromSeconds(1))
                           Assert.Equal(Mmss(s), c.Label979.Text)
                           If c.Label979.ForeColor <> barva Then zmeny.Add(s & " " & c.Label979.ForeColor.Name)
                           Assert.Equal(s < 600, c.Timer1.Enabled)
                       Next
                       ' Exactly three colour changes are expected, in the order green, orange,
                       ' red, each at the second read from the rules file.
                       Assert.Equal({$"{Prah("z_zelenaodvteriny")} Green", $"{Prah("z_oranzovaodvteriny")} Orange", $"{Prah("z_cervenaodvteriny")} Red"}, zmeny)
                       ' A second start counts from zero again. After three seconds the stop
                       ' button freezes the clock, so the extra second leaves "00:03" and Timer1
                       ' off.
                       c.pracovni_start_z.PerformClick()
                       c.posun_hodiny(TimeSpan.FromSeconds(3))
                       c.pracovni_stop_z.PerformClick()
                       c.posun_hodiny(TimeSpan.FromSeconds(1))
                       Assert.Equal("00:03", c.Label979.Text)
                       Assert.False(c.Timer1.Enabled)
                   Finally
                       Zavri()
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Saves a setup in clocksetup as a user would: start, stop, after working time, after preparation
    ''' time (1 to 3 as its radio buttons), with the preparation time starting at working time 0:02,
    ''' stopping at working time 0:04 or after 0:02 of its own.
    ''' </summary>
    Private Shared Sub Nastav(ByVal setup As String)
        Okna.core.Button_nastavenicasu.PerformClick()
        Dim cs = Okna.clocksetup
        For i As Integer = 0 To 3
            ' The radio buttons are named after key and digit, for example "afterw2", and are
            ' searched for through nested containers.
            CType(cs.Controls.Find({"start", "stop", "afterw", "afterp"}(i) & setup(i), True)(0), RadioButton).Checked = True
        Next
        cs.prepstartinsec.Value = 2
        cs.preplensec.Value = 4
        cs.prepstopaftersec.Value = 2
        ' Button2 saves the setup; the Theory later checks prepstart in ct_soutez_data.ini.
        cs.Button2.PerformClick()
        cs.Close()
    End Sub

    ''' <summary>
    ''' Each row is a setup (see Nastav); the working time lasts 0:05.
    ''' Actions: W/P start working/preparation time, w/p stop them, "." one second. After each
    ''' second: what runs (W, P, B = both, - = none) and the seconds shown on the clock.
    ''' </summary>
    <Theory>
    <InlineData("1133", "W......", "W1 B2 B3 W4 -5 -5")>
    <InlineData("2232", "W........", "W1 W2 W3 W4 P0 P1 W0 W1")>
    <InlineData("1312", "W......w.", "W1 B2 B3 B4 B0 B1 P5")>
    <InlineData("3221", "W.......p.", "W1 W2 W3 W4 P0 P1 P0 -0")>
    Public Sub Preparation_time_starts_and_stops_as_saved_in_clocksetup_and_the_follow_up_happens(ByVal setup As String, ByVal akce As String, ByVal ocekavano As String)
        UI.Run(Sub()
                   Otevri("0:05 0:05", False)
                   Try
                       Dim c = Okna.core
                       Nastav(setup)
                       Dim zaznam As New List(Of String)
                       For Each a As Char In akce
                           Select Case a
                               Case "W"c : c.pracovni_start_z.PerformClick()
                               Case "P"c : c.pripravny_start_z.PerformClick()
                               Case "w"c : c.pracovni_stop_z.PerformClick()
                               Case "p"c : c.pripravny_stop_z.PerformClick()
                               Case Else
                                   c.posun_hodiny(TimeSpan.FromSeconds(1))
                                   ' B means both times run, W only working, P only preparation,
                                   ' and - neither.
                                   Dim stav As String = If(c.pracovni_bezi, If(c.pripravny_bezi, "B", "W"), If(c.pripravny_bezi, "P", "-"))
                                   Assert.Equal(stav <> "-", c.Timer1.Enabled)
                                   ' Label979 shows "mm:ss". Substring(3) takes the seconds and
                                   ' CInt drops the leading zero, so "00:04" is recorded as 4.
                                   zaznam.Add(stav & CInt(c.Label979.Text.Substring(3)))
                           End Select
                       Next
                       Assert.Equal(ocekavano, String.Join(" ", zaznam))
                       Assert.Equal(setup(0), INIAccess.INIRead(Path.Combine(souteze, "ct_soutez_data.ini"), "base", "prepstart", "?"))
                   Finally
                       Zavri()
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The follow-ups that the clock starts itself from a full stop, run by its own timer in real time:
    ''' working time 0:02 and preparation time stopping after 0:02 (setup as in Nastav), counting down.
    ''' What runs (W working, P preparation) and the seconds shown, each change once.
    ''' </summary>
    <Theory>
    <InlineData("3222", "W", "W2 W1 P2 P1 W2 W1")>
    <InlineData("3211", "W", "W2 W1 W2 W1")>
    <InlineData("3211", "P", "P2 P1 P2 P1")>
    Public Sub A_follow_up_that_the_clock_starts_itself_runs_from_its_full_length(ByVal setup As String, ByVal start As String, ByVal ocekavano As String)
        UI.Run(Sub()
                   ' Working time 0:02 counts down (odpocet True), so each run shows 2 then 1.
                   Otevri("0:02 0:02", True)
                   Try
                       Dim c = Okna.core
                       Nastav(setup)
                       If start = "W" Then c.pracovni_start_z.PerformClick() Else c.pripravny_start_z.PerformClick()
                       Dim zaznam As New List(Of String)
                       Dim hodinky = Stopwatch.StartNew()
                       ' Polls for at most 10 real seconds and records each state once, when it
                       ' changes. The loop stops as soon as the record is as long as the expected
                       ' sequence.
                       While zaznam.Count < ocekavano.Split(" "c).Length AndAlso hodinky.Elapsed.TotalSeconds < 10
                           ' The loop holds the UI thread, so DoEvents is what lets core's own
                           ' timer ticks run between polls.
                           Application.DoEvents()
                           ' Working and preparation are not told apart here beyond W: any state
                           ' without working time counts as P.
                           Dim stav As String = If(c.pracovni_bezi, "W", "P") & CInt(c.Label979.Text.Substring(3))
                           If zaznam.LastOrDefault() <> stav Then zaznam.Add(stav)
                           Threading.Thread.Sleep(20)
                       End While
                       Assert.Equal(ocekavano, String.Join(" ", zaznam))
                   Finally
                       Zavri()
                   End Try
               End Sub)
    End Sub

    ''' <summary>The contest's chosen sounds (usemp3 "ano", mp3_1 to mp3_4) in the folders beside the program.</summary>
    <Fact>
    Public Sub Chosen_sounds_play_at_the_working_time_its_last_10_seconds_and_the_preparation_time_and_stop_by_the_button()
        Dim zvuky() As String = {"sounds/z.mp3", "sounds/f.mp3", "sounds/last10sec/l.mp3", "sounds/preparationtime/p.mp3"}
        For Each z In zvuky
            ' Each file is 400 repetitions of a 4-byte group plus 100 zero bytes, 41,600 bytes in
            ' all.
            File.WriteAllBytes(Path.Combine(Slozka, z), Enumerable.Repeat(New Byte() {&HFF, &HFB, &H10, &HC0}.Concat(New Byte(99) {}), 400).SelectMany(Function(b) b).ToArray())
        Next
        UI.Run(Sub()
                   Otevri("0:15 0:15", False, "3333", "<usemp3>1</usemp3><mp3_1>z.mp3</mp3_1><mp3_2>f.mp3</mp3_2><mp3_3>l.mp3</mp3_3><mp3_4>p.mp3</mp3_4>")
                   Try
                       Dim c = Okna.core
                       ' Joins the name of the file currently selected in c.zvuk with the status
                       ' of the given channel alias, for example "z.mp3 playing".
                       Dim hraje = Function(kanal As String) c.zvuk.getSelectedFilenameNoPath & " " & c.zvuk.mediaPlayStatus(kanal)
                       ' With usemp3 at index 0, starting gives no sound and no file is selected.
                       ' Index 1 turns the sounds on.
                       c.usemp3.SelectedIndex = 0
                       c.pracovni_start_z.PerformClick()
                       Assert.Null(c.zvuk.getSelectedPathAndFilename)
                       c.pracovni_stop_z.PerformClick()
                       c.usemp3.SelectedIndex = 1
                       c.pracovni_start_z.PerformClick()
                       Assert.Equal("z.mp3 playing", hraje("pracovni"))
                       ' Base time 0:15 is 15 seconds. After 4 seconds z.mp3 still plays; after 5,
                       ' 10 seconds remain and l.mp3 takes over the same channel.
                       c.posun_hodiny(TimeSpan.FromSeconds(4))
                       Assert.Equal("z.mp3 playing", hraje("pracovni"))
                       c.posun_hodiny(TimeSpan.FromSeconds(1))
                       Assert.Equal("l.mp3 playing", hraje("pracovni"))
                       c.pracovni_stop_z.PerformClick()
                       Assert.Equal("l.mp3 stopped", hraje("pracovni"))
                       c.pripravny_start_z.PerformClick()
                       Assert.Equal("p.mp3 playing", hraje("pripravny"))
                       c.pripravny_stop_z.PerformClick()
                       Assert.Equal("p.mp3 stopped", hraje("pripravny"))
                       c.pracovni_start_f.PerformClick()
                       Assert.Equal("f.mp3 playing", hraje("pracovni"))
                       c.pracovni_stop_f.PerformClick()
                       Assert.Equal("f.mp3 stopped", hraje("pracovni"))
                   Finally
                       Zavri()
                       For Each z In zvuky
                           File.Delete(Path.Combine(Slozka, z))
                       Next
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Big_clock_shows_the_final_working_time_counting_down_and_then_the_preparation_time_in_the_same_text_and_colour()
        UI.Run(Sub()
                   Otevri("10:00 15:00", True, "3323")
                   Try
                       Dim c = Okna.core
                       c.Button_velkehodiny.PerformClick()
                       Dim vh = Okna.velke_hodiny
                       ' Timer1_Tick of the big clock is private and is invoked by reflection
                       ' after each step. The big clock then copies core's Label17 without waiting
                       ' for its own timer.
                       Dim tik = GetType(velke_hodiny).GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                       c.pracovni_start_f.PerformClick()
                       Assert.Equal("finale", c.kdemabezetcas)
                       Assert.True(c.Timer2.Enabled)
                       Assert.False(c.Timer1.Enabled)
                       Dim barvy As New List(Of String) From {"0 " & c.Label17.ForeColor.Name}
                       ' The final time of 15:00 is 900 seconds, counting down. The text is
                       ' checked only below 900; the last two steps show the working time ending
                       ' and afterw 2 starting preparation.
                       For s As Integer = 1 To 902
                           c.posun_hodiny(TimeSpan.FromSeconds(1))
                           tik.Invoke(vh, {Nothing, EventArgs.Empty})
                           Assert.Equal(c.Label17.Text, vh.hodiny.Text)
                           Assert.Equal(c.Label17.ForeColor, vh.hodiny.ForeColor)
                           If s < 900 Then Assert.Equal(Mmss(900 - s), vh.hodiny.Text)
                           If Not barvy.Last().EndsWith(" " & vh.hodiny.ForeColor.Name) Then barvy.Add(s & " " & vh.hodiny.ForeColor.Name)
                       Next
                       ' The working time ended and the preparation time runs (after working time: 2).
                       Assert.True(c.pripravny_bezi)
                       Assert.Equal("00:02", vh.hodiny.Text)
                       ' The three threshold colours come from the F5J rules, followed by blue at
                       ' second 900, once the working time has ended.
                       Assert.Equal({$"{Prah("f_zelenaodvteriny")} Green", $"{Prah("f_oranzovaodvteriny")} Orange", $"{Prah("f_cervenaodvteriny")} Red", "900 Blue"}, barvy)
                   Finally
                       Zavri()
                   End Try
               End Sub)
    End Sub

End Class
