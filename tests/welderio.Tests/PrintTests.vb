Imports welderio.My

''' <summary>
''' The result sheets (core.tisk): the contest of ResultsTests is opened and recomputed, each sheet is
''' made from the print column of the Výsledky page as a user would and its HTML is checked against the
''' computed grids (whose numbers ResultsTests works out by hand). Printing goes to the printer stand-in
''' (stubs/printer, built as printer/lpr beside the tests), put first on PATH as lpr.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' Sheets are written here as &lt;contest&gt;_&lt;part&gt;.html, one level above Slozka, beside
    ''' the contest folder.
    ''' </summary>
    Private Shared ReadOnly tisk As String = Path.Combine(Slozka, "..", "tisk")

    ''' <summary>
    ''' Opens the ResultsTests contest under its own name, so each test's sheets and files stay
    ''' apart, then recomputes so the grids hold the results the sheets are compared with.
    ''' </summary>
    Private Shared Function Spocitana(ByVal jmeno As String) As core
        Directory.CreateDirectory(tisk)
        Dim c = ResultsTests.Otevri(jmeno, ResultsTests.nastaveni, ResultsTests.piloti)
        c.Button_prepocitat.PerformClick()
        Return c
    End Function

    ''' <summary>
    ''' The sheet is deleted once read. A sheet that is not written again then fails with a missing
    ''' file instead of passing on old content, for example the second pt_kat sheet, which has the
    ''' same name as the first.
    ''' </summary>
    Private Shared Function List(ByVal jmeno As String, ByVal cast As String) As String
        Dim soubor As String = Path.Combine(tisk, jmeno & "_" & cast & ".html")
        Dim html As String = File.ReadAllText(soubor)
        File.Delete(soubor)
        Return html
    End Function

    ''' <summary>Runs telo with the printer stand-in as lpr; gives back the spooled jobs in order.</summary>
    Private Shared Function Tiskni(ByVal uloh As Integer, ByVal telo As Action) As String()
        ' A new folder per call, named with the GUID in "N" form (32 hex digits), so jobs from
        ' different calls never mix.
        Dim spool As String = Path.Combine(Path.GetTempPath(), "pt_spool_" & Guid.NewGuid().ToString("N"))
        Dim cesta As String = Environment.GetEnvironmentVariable("PATH")
        ' The printer folder goes first on PATH, joined with ":" as the Unix path separator, so
        ' lpr resolves there. The jobs.log and job-N files read below are expected in LPR_SPOOL.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Slozka, "printer") & ":" & cesta)
        Environment.SetEnvironmentVariable("LPR_SPOOL", spool)
        Try
            telo()
            Dim log As String = Path.Combine(spool, "jobs.log")
            ' The wait lasts up to 10 s for the expected count of lines in jobs.log. With 0
            ' expected it still waits 1 s while no log exists, so an unwanted job has time to
            ' appear before an empty result is trusted.
            Dim konec As Date = Now.AddSeconds(If(uloh > 0, 10, 1))
            While Now < konec AndAlso (Not File.Exists(log) OrElse File.ReadAllLines(log).Length < uloh)
                Threading.Thread.Sleep(50)
            End While
            ' No spool folder means no job was spooled at all.
            If Not Directory.Exists(spool) Then Return {}
            ' Jobs are ordered by the number after the first "-" as an integer, so job-10 comes
            ' after job-9 rather than after job-1.
            Return Directory.GetFiles(spool, "job-*").OrderBy(Function(f) CInt(Path.GetFileName(f).Split("-"c)(1))).Select(Function(f) File.ReadAllText(f)).ToArray()
        Finally
            ' PATH and LPR_SPOOL are restored in Finally, so a failing test does not leave the
            ' printer folder on PATH for other tests.
            Environment.SetEnvironmentVariable("PATH", cesta)
            Environment.SetEnvironmentVariable("LPR_SPOOL", Nothing)
            If Directory.Exists(spool) Then Directory.Delete(spool, True)
        End Try
    End Function

    ''' <summary>The table row of the competitor named (as the sheet writes names: bold).</summary>
    Private Shared Function Radek(ByVal html As String, ByVal jmeno As String) As String
        ' Single throws when no row or several rows hold the name, so each name must be unique on
        ' the sheet. The space before </b> matches how these sheets write names; the group sheets
        ' write "<b>Emil</b>" and are searched with IndexOf instead.
        Return html.Split({"<tr>"}, StringSplitOptions.None).Single(Function(r) r.Contains("<b>" & jmeno & " </b>"))
    End Function

    ''' <summary>A round cell as the sheets write it: points, the result, struck out when dropped.</summary>
    Private Shared Function Kolo(ByVal bunka As Control, ByVal vysledek As Func(Of String, String)) As String
        ' The cell text holds points on its first line and the raw result on its second. The
        ' result goes through vysledek, which is niceresults for sheets that print it readable and
        ' unchanged for the national ones. Both cell colours count as dropped.
        Dim t() As String = Split(bunka.Text, vbCrLf)
        Dim skrtnuto As Boolean = bunka.BackColor = Color.PaleVioletRed Or bunka.BackColor = Color.GreenYellow
        Return "<span style='text-decoration: " & If(skrtnuto, "line-through", "none") & "'>" & t(0) & "<br>" & vysledek(t(1)) & "</span>"
    End Function

    Private Shared Sub Obsahuje(ByVal radek As String, ByVal ParamArray casti() As String)
        For Each c As String In casti
            Assert.Contains(c, radek)
        Next
    End Sub

    <Fact>
    Public Sub Base_results_sheet_holds_the_standing_after_the_chosen_round_and_goes_to_the_printer()
        UI.Run(Sub()
                   Dim c = Spocitana("pt_zakl")
                   ' Index 3 picks the round after which the standing is taken. The recompute
                   ' refills the grids for that choice before the sheet is made.
                   c.zakladnivysledkypokolech.SelectedIndex = 3
                   c.Button_prepocitat.PerformClick()
                   Dim uloha = Tiskni(1, Sub()
                                             c.btn_tisk_zakladni.PerformClick()
                                             ' Items 7 and 8 of the column list are ticked, and
                                             ' the sheet must then have country and FAI LIC
                                             ' columns in that order.
                                             MyProject.Forms.tiskovy_formular_4.CheckedListBox1.SetItemChecked(7, True)
                                             MyProject.Forms.tiskovy_formular_4.CheckedListBox1.SetItemChecked(8, True)
                                             MyProject.Forms.tiskovy_formular_4.Button1.PerformClick()
                                         End Sub)
                   Dim html As String = List("pt_zakl", MyProject.Forms.loader.lng_html10)
                   ' Exactly one job is spooled, and it is byte-for-byte the saved sheet.
                   Assert.Equal({html}, uloha)
                   Assert.True(html.IndexOf("'>" & MyProject.Forms.loader.lng_country & "</th>") < html.IndexOf("'>FAI LIC</th>"))
                   For i As Integer = 0 To c.pocetsoutezicich - 1
                       Dim r As String = Radek(html, c.arruz(1, i).Text)
                       ' The country and FAI LIC cells in the order of their headings.
                       Assert.InRange(r.IndexOf("<td align='left' width='50 px'>"), 0, r.IndexOf("<td align='left' width='150 px'>"))
                       ' This sheet marks the first pocetstartovistfinale places with " *", with
                       ' the space before the star. The other sheets write "* ".
                       Obsahuje(r, ">" & c.pozice(i).Text & If(i < c.pocetstartovistfinale, " *", " ") & "</td>", ">" & c.sectvys_prep(i).Text & " </td>", ">" & c.sectvys(i).Text & " </td>", ">" & c.pen(i).Text & " </td>")
                       For k As Integer = 1 To 4
                           Assert.Contains(Kolo(c.arruz(1 + k, i), AddressOf c.niceresults), r)
                       Next
                   Next
                   ' Fixed numbers from the ResultsTests contest make sure the grids themselves
                   ' are right, not only copied correctly. Dropped rounds are struck out, and
                   ' Bohdan's dropped zero shows "-".
                   Obsahuje(Radek(html, "František"), ">1 *</td>", ">1270 </td>", ">1000 </td>")
                   Obsahuje(Radek(html, "Aleš"), "<span style='text-decoration: line-through'>410<br>8:20, přistání 3 m, výška 210 m</span>")
                   Obsahuje(Radek(html, "Bohdan"), "<span style='text-decoration: line-through'>0<br>-</span>")
                   Obsahuje(Radek(html, "Cyril"), "<span style='text-decoration: line-through'>625<br>9:50, přistání 4 m</span>", ">100 </td>")
                   ResultsTests.Zavri(c, "pt_zakl")
               End Sub)
    End Sub

    <Fact>
    Public Sub Complete_results_sheet_with_and_without_the_contest_header_in_final_order()
        UI.Run(Sub()
                   Dim c = Spocitana("pt_kompl")
                   c.TextBox28.Text = "Soutěž č. 42"
                   ' Button45 is enabled only after a complete sheet exists.
                   Assert.False(c.Button45.Enabled)
                   ' Two jobs: Button1 is pressed once after each sheet's button. The first sheet
                   ' has no contest header; the second carries TextBox28's text.
                   Tiskni(2, Sub()
                                 c.btn_tisk_kompletni.PerformClick()
                                 MyProject.Forms.tiskovy_formular_7.Button1.PerformClick()
                                 c.btn_tisk_kompletni_hlavicka.PerformClick()
                                 MyProject.Forms.tiskovy_formular_7.Button1.PerformClick()
                             End Sub)
                   Assert.True(c.Button45.Enabled)
                   Dim l = MyProject.Forms.loader
                   Dim bez As String = List("pt_kompl", l.lng_html2)
                   Dim s As String = List("pt_kompl", l.lng_html13)
                   Assert.DoesNotContain("Soutěž č. 42", bez)
                   Assert.Contains("<td width='500px'>Soutěž č. 42</td>", s)
                   For Each html As String In {bez, s}
                       ' Both variants list pilots in final order: Bohdan, František, Cyril,
                       ' David.
                       Assert.True(html.IndexOf("<b>Bohdan ") < html.IndexOf("<b>František ") And html.IndexOf("<b>František ") < html.IndexOf("<b>Cyril ") And html.IndexOf("<b>Cyril ") < html.IndexOf("<b>David "))
                       For i As Integer = 0 To c.pocetsoutezicich - 1
                           Dim r As String = Radek(html, c.finalovaarruz(1, i).Text)
                           Obsahuje(r, ">" & c.finalovapozice(i).Text & If(i < c.pocetstartovistfinale, "* ", " ") & "</td>", ">" & c.finalovasectvys_prep(i).Text & "</td>", ">" & c.finalovasectvys(i).Text & " </td>")
                           For k As Integer = 1 To 4
                               Assert.Contains(Kolo(c.finalovaarruz(1 + k, i), AddressOf c.niceresults), r)
                           Next
                           ' Finalists also carry their superfinal position, points, result and
                           ' penalty cells.
                           If i < c.pocetstartovistfinale Then Obsahuje(r, ">" & c.superfinalovapozice(i).Text & "</td>", ">" & c.prep_superfinale(i).Text & "</td>", ">" & c.finalova_vysledektextbox(0, i).Text & "</td>", ">" & c.pensf(i).Text & "</td>")
                       Next
                   Next
                   Obsahuje(Radek(bez, "Bohdan"), ">1858</td>", ">910<br>14:40, přistání 1 m</td>", ">20</td>")
                   ResultsTests.Zavri(c, "pt_kompl")
               End Sub)
    End Sub

    <Fact>
    Public Sub National_results_sheet_is_saved_where_the_user_chooses_and_stays_in_tisk()
        ' The copy is deleted first, so the comparison below reads only what this run saved.
        Dim kopie As String = Path.Combine(Path.GetTempPath(), "pt_smcr_kopie.html")
        File.Delete(kopie)
        UI.Run(Sub()
                   Dim c = Spocitana("pt_smcr")
                   Dim otazky As List(Of String) = Nothing
                   ' Button2 of this print form saves rather than prints. VyberSoubor answers the
                   ' save dialog with kopie, and Odpovidej answers No to the one question, whether
                   ' to open the saved file.
                   UI.VyberSoubor(kopie, Sub() otazky = UI.Odpovidej(DialogResult.No, Sub()
                                                                                         c.btn_tisk_smcr.PerformClick()
                                                                                         MyProject.Forms.tiskovy_formular_8.Button2.PerformClick()
                                                                                     End Sub))
                   Assert.Equal({"Otevřít soubor?"}, otazky)
                   Assert.True(c.Button51.Enabled)
                   Dim html As String = List("pt_smcr", MyProject.Forms.loader.lng_html1)
                   ' The copy saved where the user chose and the sheet kept in tisk must be
                   ' identical.
                   Assert.Equal(html, File.ReadAllText(kopie))
                   For i As Integer = 0 To c.pocetsoutezicich - 1
                       Dim r As String = Radek(html, c.finalovaarruz(1, i).Text)
                       ' This sheet numbers positions as i + 1, prints the prep points rounded
                       ' down with roundDown, and leaves round results raw, for example Aleš's
                       ' "8/20/3/210".
                       Obsahuje(r, ">" & (i + 1) & If(i < c.pocetstartovistfinale, "* ", " ") & "</td>", ">" & c.finalovasectvys(i).Text & " </td>", ">" & INIAccess.roundDown(c.finalovasectvys_prep(i).Text) & " </td>")
                       For k As Integer = 1 To 4
                           Assert.Contains(Kolo(c.finalovaarruz(1 + k, i), Function(v) v), r)
                       Next
                   Next
                   Obsahuje(Radek(html, "Aleš"), "<span style='text-decoration: line-through'>410<br>8/20/3/210</span>")
                   ResultsTests.Zavri(c, "pt_smcr")
               End Sub)
        File.Delete(kopie)
    End Sub

    <Fact>
    Public Sub Age_category_sheet_holds_the_selected_category()
        UI.Run(Sub()
                   Dim c = Spocitana("pt_vek")
                   ' Index 1 picks the category whose heading "junioři" must appear; Bohdan is not
                   ' in it.
                   c.ComboBox_vekovakategorie.SelectedIndex = 1
                   Tiskni(1, Sub()
                                 c.btn_tisk_vekova.PerformClick()
                                 MyProject.Forms.tiskovy_formular_9.Button1.PerformClick()
                             End Sub)
                   Dim html As String = List("pt_vek", MyProject.Forms.loader.lng_html12)
                   Assert.Contains("<br><br>junioři<br><br>", html)
                   Assert.DoesNotContain("<b>Bohdan ", html)
                   ' The age grid is built from controls named by position in Panel13:
                   ' age_finalovaarruz_<column>_<n> holds the name in column 1 and the rounds in
                   ' columns 2 to 5.
                   Dim p As Control.ControlCollection = c.Panel13.Controls
                   For n As Integer = 0 To c.celkemvevybraneagecat
                       Dim r As String = Radek(html, p("age_finalovaarruz_1_" & n).Text)
                       Obsahuje(r, ">" & p("age_finalovapozice_" & n).Text & If(n < c.pocetstartovistfinale, "* ", " ") & "</td>", ">" & p("age_finalovasectvys_prep_" & n).Text & " </td>", ">" & p("age_finalovasectvys_" & n).Text & " </td>")
                       For k As Integer = 2 To 5
                           Assert.Contains(Kolo(p("age_finalovaarruz_" & k & "_" & n), AddressOf c.niceresults), r)
                       Next
                   Next
                   ' CStr formats with the current culture, so the decimal separator matches what
                   ' the sheet writes.
                   Obsahuje(Radek(html, "David"), ">" & CStr(964.44) & " </td>", ">1085 </td>")
                   ResultsTests.Zavri(c, "pt_vek")
               End Sub)
    End Sub

    <Fact>
    Public Sub National_sheet_by_age_category_and_overall()
        UI.Run(Sub()
                   Dim c = Spocitana("pt_kat")
                   Dim l = MyProject.Forms.loader
                   Tiskni(1, Sub()
                                 c.btn_tisk_smcr_kategorie.PerformClick()
                                 MyProject.Forms.tiskovy_formular_16.Button1.PerformClick()
                             End Sub)
                   Assert.True(c.Button77.Enabled)
                   Dim html As String = List("pt_kat", l.lng_html3)
                   ' Each table starts with this heading. Splitting the text of four tables gives
                   ' five pieces, with the text before the first table at index 0, so table t is
                   ' piece t + 1.
                   Dim tabulky() As String = html.Split({"<br><br>Pořadí - "}, StringSplitOptions.None)
                   ' The four grids are listed in the order their tables appear. Column 0 holds
                   ' the position, 1 the name, 2 to 5 the rounds and 6 and 7 the points, with 7
                   ' rounded down on the sheet.
                   Dim mrizky = {c.jensenioriarr, c.jenjunioriazaciarr, c.jenjunioriarr, c.jenzaciarr}
                   Assert.Equal(5, tabulky.Length)
                   For t As Integer = 0 To 3
                       For i As Integer = 0 To mrizky(t).GetLength(1) - 1
                           Dim r As String = Radek(tabulky(t + 1), mrizky(t)(1, i).Text)
                           Obsahuje(r, ">" & mrizky(t)(0, i).Text & " </td>", ">" & mrizky(t)(6, i).Text & " </td>", ">" & INIAccess.roundDown(mrizky(t)(7, i).Text) & " </td>")
                           For k As Integer = 2 To 5
                               Assert.Contains(Kolo(mrizky(t)(k, i), Function(v) v), r)
                           Next
                       Next
                   Next
                   ' In the second table, Emil is named "Emil (jun.)", so his row is found only
                   ' under that name.
                   Obsahuje(Radek(tabulky(2), "Emil (jun.)"), ">4 </td>", ">765 </td>", ">" & CStr(602.36) & " </td>")

                   Tiskni(1, Sub()
                                 c.btn_tisk_smcr_celkove.PerformClick()
                                 MyProject.Forms.tiskovy_formular_16.Button1.PerformClick()
                             End Sub)
                   ' The overall sheet reuses the same file name. Because List deleted the first
                   ' sheet, this reads the new one, which holds a single table.
                   html = List("pt_kat", l.lng_html3)
                   Assert.Equal(2, html.Split({"<br><br>Pořadí - "}, StringSplitOptions.None).Length)
                   For i As Integer = 0 To c.pocetsoutezicich - 1
                       Dim r As String = Radek(html, c.finalovaarruz(1, i).Text)
                       Obsahuje(r, ">" & (i + 1) & If(i < c.pocetstartovistfinale, "* ", " ") & "</td>", ">" & c.finalovasectvys(i).Text & " </td>", ">" & c.finalovasectvys_prep(i).Text & " </td>")
                       For k As Integer = 1 To 4
                           Assert.Contains(Kolo(c.finalovaarruz(1 + k, i), Function(v) v), r)
                       Next
                   Next
                   ResultsTests.Zavri(c, "pt_kat")
               End Sub)
    End Sub

    <Fact>
    Public Sub Group_results_of_the_selected_group_and_of_all_groups_in_the_round()
        UI.Run(Sub()
                   Dim c = Spocitana("pt_skup")
                   c.btn_tisk_skupiny.PerformClick()
                   ' Three start places: groups Aleš, Bohdan, Cyril and David, Emil, František.
                   Assert.Equal(2, c.tisk_skupina.Items.Count)
                   ' Index 1 is round 2 and group 2. Button32 makes the selected group's sheet and
                   ' Button48 the sheet of all groups.
                   c.tisk_kolo.SelectedIndex = 1
                   c.tisk_skupina.SelectedIndex = 1
                   Dim uloha = Tiskni(2, Sub()
                                             MyProject.Forms.Tiskovy_formular_10.Button32.PerformClick()
                                             MyProject.Forms.Tiskovy_formular_10.Button48.PerformClick()
                                         End Sub)
                   Dim skupina As String = List("pt_skup", "vysledky_skupiny")
                   Dim vsechny As String = List("pt_skup", "vysledky_vsech_skupin")
                   ' Each sheet goes to its own lpr, started at once: the jobs come in either order.
                   Assert.Equal({skupina, vsechny}.OrderBy(Function(h) h), uloha.OrderBy(Function(h) h))
                   Assert.Contains("2 " & MyProject.Forms.loader.lng_round & "  - skupina 2</p>", skupina)
                   Assert.DoesNotContain("skupina 1", skupina)
                   Assert.Contains("skupina 1</p>", vsechny)
                   ' Round 2: František 595 + 50, David 580 + 45, Emil 390 + 35 (landing 1, 2 and 4 m).
                   Dim a = {"František", "David", "Emil"}.Select(Function(j) skupina.IndexOf("<b>" & j & "</b>")).ToArray()
                   ' a(0) > 0 also fails when František is missing, because IndexOf then gives -1.
                   Assert.True(a(0) > 0 And a(0) < a(1) And a(1) < a(2))
                   Assert.Contains("<td align='center'>3</td><td align='left'><b>Emil</b></td><td align='center'>425</td><td align='center'>6:30, přistání 4 m</td>", skupina)
                   Assert.Contains("<b>Aleš</b></td><td align='center'>410</td><td align='center'>8:20, přistání 3 m, výška 210 m</td>", vsechny)
                   ' The group window is closed before the contest.
                   MyProject.Forms.Tiskovy_formular_10.Close()
                   ResultsTests.Zavri(c, "pt_skup")
               End Sub)
    End Sub

    ''' <summary>Sheets left from an earlier run are neither printed nor saved again, nor offered for opening.</summary>
    <Fact>
    Public Sub Without_computed_results_every_sheet_is_refused_with_its_message_and_nothing_is_printed()
        Dim kopie As String = Path.Combine(Path.GetTempPath(), "pt_nic_kopie.html")
        File.Delete(kopie)
        UI.Run(Sub()
                   ' The contest is opened but not recomputed, so every sheet must be refused.
                   Dim c = ResultsTests.Otevri("pt_nic", ResultsTests.nastaveni, ResultsTests.piloti)
                   ' Leftover pt_nic_ sheets are removed. Marker files named like five of the
                   ' sheets are then written, so any overwrite shows as changed content.
                   Array.ForEach(Directory.GetFiles(tisk, "pt_nic_*"), AddressOf File.Delete)
                   Dim f = MyProject.Forms
                   Dim stare = {f.loader.lng_html10, f.loader.lng_html2, f.loader.lng_html1, f.loader.lng_html12, f.loader.lng_html3}.Select(Function(j) Path.Combine(tisk, "pt_nic_" & j & ".html")).ToArray()
                   Array.ForEach(stare, Sub(s) File.WriteAllText(s, "stará"))
                   Dim zpravy As List(Of String) = Nothing
                   ' Zero expected jobs still gives a one-second wait for anything spooled by
                   ' mistake.
                   Dim uloha = Tiskni(0, Sub()
                                             UI.VyberSoubor(kopie, Sub() zpravy = UI.Odpovidej(DialogResult.No, Sub()
                                                                                                                     c.btn_tisk_zakladni.PerformClick() : f.tiskovy_formular_4.Button1.PerformClick()
                                                                                                                     c.btn_tisk_kompletni.PerformClick() : f.tiskovy_formular_7.Button1.PerformClick()
                                                                                                                     c.btn_tisk_smcr.PerformClick() : f.tiskovy_formular_8.Button1.PerformClick()
                                                                                                                     c.btn_tisk_vekova.PerformClick() : f.tiskovy_formular_9.Button1.PerformClick()
                                                                                                                     c.btn_tisk_smcr_kategorie.PerformClick() : f.tiskovy_formular_16.Button1.PerformClick()
                                                                                                                     c.btn_tisk_skupiny.PerformClick() : f.Tiskovy_formular_10.Button32.PerformClick()
                                                                                                                     f.Tiskovy_formular_10.Close()
                                                                                                                     ' The last press is the save button with kopie
                                                                                                                     ' offered. It is refused as well, so the copy must
                                                                                                                     ' not exist.
                                                                                                                     c.btn_tisk_zakladni.PerformClick() : f.tiskovy_formular_4.Button2.PerformClick()
                                                                                                                 End Sub))
                                         End Sub)
                   Dim ne As String = f.loader.lng_notrozl
                   ' Seven messages, in click order. The two national sheets give their own
                   ' literal text; the others give lng_notrozl.
                   Assert.Equal({ne, ne, " nejsou posčítané výsledky, nelze tisknout", ne, " nejsou posčítané výsledky, nelze tisknout", ne, ne}, zpravy)
                   Assert.Empty(uloha)
                   Assert.False(File.Exists(kopie))
                   Assert.All(stare, Sub(s) Assert.Equal("stará", File.ReadAllText(s)))
                   Array.ForEach(stare, AddressOf File.Delete)
                   ' None of the three buttons that come on after a sheet is made has been
                   ' enabled.
                   Assert.False(c.Button45.Enabled Or c.Button51.Enabled Or c.Button77.Enabled)
                   ResultsTests.Zavri(c, "pt_nic")
               End Sub)
    End Sub

End Class
