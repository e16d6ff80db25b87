Imports welderio.My

''' <summary>
''' The results of the contest window (core.vysledky): a contest made for the test is opened from the
''' loader and recomputed with the button on the Výsledky page; expected numbers are worked out by hand
''' from the F5J rules shipped in definice_pravidel.ini (1 point a second, landing table 1 m = 50 …
''' 10 m = 5, 601–659 s zeroes the landing, from 660 s (finals 960 s) the flight is 0) and the height
''' rule 0,5 point a metre up to 200 m and 3 points a metre above.
''' </summary>
Public Class ResultsTests

    ''' <summary>
    ''' Folder next to the program folder. Otevri writes each test contest here and Zavri deletes it
    ''' again, keyed by the same name.
    ''' </summary>
    Private Shared ReadOnly souteze As String = Path.Combine(Slozka, "..", "souteze")

    ' 4 rounds, drop 1 worst and 1 best, a final of 2 flights for 3, recount to 1000, 2 decimals.
    Friend Const nastaveni As String = "<typ>F5J</typ><kola>3</kola><finale>2</finale><startovistfinale>2</startovistfinale><startovist>2</startovist>" &
        "<zakl_spatne_smazat>1</zakl_spatne_smazat><zakl_dobre_smazat>1</zakl_dobre_smazat><fin_spatne_smazat>0</fin_spatne_smazat><fin_dobre_smazat>0</fin_dobre_smazat>" &
        "<zaokrouhlovatna>2</zaokrouhlovatna><prepocitavatna1000>0</prepocitavatna1000><prepocitavatna1000celkove>0</prepocitavatna1000celkove><pricitatpremie>0</pricitatpremie>" &
        "<shodabodu1>0</shodabodu1><shodabodu2>0</shodabodu2><usefxj>True</usefxj><fxjvypinaci>200</fxjvypinaci><fxjnad>3</fxjnad><fxjpod>0,5</fxjpod><fxjstyl>0</fxjstyl>"

    ''' <summary>A competitor: name, age category, then element/value pairs of his results.</summary>
    Friend Shared Function Pilot(ByVal id As Integer, ByVal jmeno As String, ByVal kategorie As Integer, ByVal ParamArray vysledky() As String) As String
        ' Values go into the markup unescaped, so names and results must already be valid XML
        ' text. The id is written both as an attribute and as an element.
        Dim s As String = "<uzivatel id=""" & id & """><id>" & id & "</id><jmeno>" & jmeno & "</jmeno><kategorie>" & kategorie & "</kategorie>"
        ' Arguments are read two at a time. With an odd count the last one is ignored, and with
        ' none the loop does not run, because the bound is Length - 2.
        For i As Integer = 0 To vysledky.Length - 2 Step 2
            ' For example "z3_opravny", "9/50/4/" becomes
            ' <vysledek_z3_opravny>9/50/4/</vysledek_z3_opravny>.
            s &= "<vysledek_" & vysledky(i) & ">" & vysledky(i + 1) & "</vysledek_" & vysledky(i) & ">"
        Next
        Return s & "</uzivatel>"
    End Function

    ''' <summary>Six competitors, two of each age category, with a re-flight, penalties, an empty round and a final.</summary>
    Friend Shared ReadOnly piloti As String =
        Pilot(1, "Aleš", 0, "z1", "9/0/1/", "z2", "8/20/3/210", "z3", "9/30/2/", "z4", "7/0//") &
        Pilot(2, "Bohdan", 0, "z1", "10/0/1/", "z2", "9/0/11/", "z3", "10/30/1/", "f1", "14/58/1/", "f2", "14/40/1/", "pf2", "20") &
        Pilot(3, "Cyril", 1, "z1", "8/0/2/", "z2", "9/10/1/", "z3", "11/5/1/", "z3_opravny", "9/50/4/", "z4", "9/20/5/", "pz4", "100", "f1", "15/0/1/", "f2", "13/20/2/") &
        Pilot(4, "David", 1, "z1", "6/0/5/", "z2", "9/40/2/", "z3", "8/0/6/", "z4", "9/0/3/") &
        Pilot(5, "Emil", 2, "z1", "5/0/10/", "z2", "6/30/4/", "z3", "7/0/8/", "z4", "5/30/9/") &
        Pilot(6, "František", 2, "z1", "9/50/1/", "z2", "9/55/1/", "z4", "9/45/2/", "f1", "14/50/1/", "f2", "15/10/1/")

    ''' <summary>Writes the contest, opens it from the loader as a user would and returns the window.</summary>
    Friend Shared Function Otevri(ByVal jmeno As String, ByVal data As String, ByVal uzivatele As String) As core
        ' Does nothing if the folder already exists, so the tests can share it.
        Directory.CreateDirectory(souteze)
        ' The settings go inside <data> after a "Test <name>" description, and the competitors
        ' follow as siblings of <data> under <sorgdata>.
        File.WriteAllText(Path.Combine(souteze, jmeno & ".xml"), "<?xml version=""1.0"" encoding=""utf-8""?><sorgdata><data><desc>Test " & jmeno & "</desc>" & data & "</data>" & uzivatele & "</sorgdata>")
        Dim l = MyProject.Forms.loader
        l.Show()
        ' The list is refilled after the file is written, so the new contest is among its items.
        l.nacti_souteze()
        ' Matching on the prefix "<name> - " stops "rt_main" from picking a contest whose name
        ' only begins with it. First throws, failing the test, if the file was not listed.
        l.lstFiles.SelectedItem = l.lstFiles.Items.Cast(Of String).First(Function(s) s.StartsWith(jmeno & " - "))
        l.btnotevrit.PerformClick()
        Dim c = MyProject.Forms.core
        ' The assertions read the results page, so it is brought to the front before the window is
        ' returned.
        c.TabControl1.SelectedTab = c.TabPage4
        Return c
    End Function

    Friend Shared Sub Zavri(ByVal c As core, ByVal jmeno As String)
        c.Close()
        ' Removes the file Otevri wrote under the same name.
        File.Delete(Path.Combine(souteze, jmeno & ".xml"))
    End Sub

    Private Shared Function Texty(ByVal bunky As IEnumerable(Of Control)) As String()
        ' The texts of a row of controls, in array order.
        Return bunky.Select(Function(b) b.Text).ToArray()
    End Function

    Private Shared Function Sloupec(Of T As Control)(ByVal mrizka As T(,), ByVal s As Integer) As String()
        ' The first index is the column and the second is the row. For example Sloupec(c.arruz, 1)
        ' gives the name of each row, top to bottom.
        Return Enumerable.Range(0, mrizka.GetLength(1)).Select(Function(r) mrizka(s, r).Text).ToArray()
    End Function

    Private Shared Function Cisla(ByVal ParamArray c() As Double) As String()
        ' CStr formats with the current culture, so 921.26 is compared with its decimal separator
        ' in that culture.
        Return c.Select(Function(x) CStr(x)).ToArray()
    End Function

    <Fact>
    Public Sub Recompute_button_fills_base_final_and_age_results_as_worked_out_by_hand()
        UI.Run(Sub()
                   Dim c = Otevri("rt_main", nastaveni, piloti)
                   ' The flag is still false after opening and turns true only with the recompute.
                   Assert.False(c.kontrola2)
                   c.Button_prepocitat.PerformClick()
                   Assert.True(c.kontrola2)
                   ' The settings hold one less than the count: kola 3 gives 4 rounds, and finale
                   ' 2 and startovistfinale 2 each give 3.
                   Assert.Equal({6, 4, 3, 3}, {c.pocetsoutezicich, c.pocetzaklkol, c.pocetfinkol, c.pocetstartovistfinale})
                   ' Counted rounds (the worst and the best struck out): F 640+630, B 540+630 (10:30 loses the
                   ' landing, the empty round is 0), C 525+600 (re-flight 625 replaces the 0 of 11:05, 590 less
                   ' the penalty 100), D 505+580, A 590+420 (210 m costs 130), E 425+340.
                   Assert.Equal({"František", "Bohdan", "Cyril", "David", "Aleš", "Emil"}, Sloupec(c.arruz, 1))
                   Assert.Equal(Cisla(1270, 1170, 1125, 1085, 1010, 765), Texty(c.sectvys))
                   Assert.Equal({"1", "2", "3", "4", "5", "6"}, Texty(c.pozice))
                   ' Each total is recounted against the leader's 1270. For example 1170 / 1270 ×
                   ' 1000 = 921.26 and 1125 / 1270 × 1000 = 885.83.
                   Assert.Equal(Cisla(1000, 921.26, 885.83, 854.33, 795.28, 602.36), Texty(c.sectvys_prep))
                   ' After round 3 Aleš (590) was 4th before David (505).
                   Assert.Equal({"0", "0", "0", "+1", "-1", "0"}, Texty(c.postuplabel))
                   ' Cyril's penalty of 100 from round 4 appears on the row of his standing, the
                   ' third.
                   Assert.Equal({"0", "0", "100", "0", "0", "0"}, Texty(c.pen))
                   ' Column 5 is round 4 (columns 2–5 are rounds 1–4). Row 1 is Bohdan, who has no
                   ' round 4 entry: it shows 0 and is marked as his struck-out worst.
                   Assert.Equal("0" & vbCrLf & "///", c.arruz(5, 1).Text)
                   Assert.Equal(Color.PaleVioletRed, c.arruz(5, 1).BackColor)
                   ' Bohdan's 10:00 keeps its landing (600 + 50 = 650), the best of his rounds, so
                   ' it is struck out and marked green.
                   Assert.Equal(Color.GreenYellow, c.arruz(2, 1).BackColor)
                   ' The re-flight's own text replaces round 3's: 9:50 is 590, plus 35 for a 4 m
                   ' landing.
                   Assert.Equal("625" & vbCrLf & "9/50/4/", c.arruz(4, 2).Text)
                   Assert.Equal("490" & vbCrLf & "9/20/5/", c.arruz(5, 2).Text)
                   ' The height of 210 m costs 200 × 0,5 = 100 plus 10 × 3 = 30. The flight is
                   ' 8:20 = 500 + 40 for a 3 m landing, so 540 − 130 = 410.
                   Assert.Equal("410" & vbCrLf & "8/20/3/210", c.arruz(3, 4).Text)
                   ' Aleš: 590, 410, 615 (9:30 + 45) and 420. The 410 is struck out as worst (red)
                   ' and the 615 as best (green).
                   Assert.Equal({Color.White, Color.PaleVioletRed, Color.GreenYellow, Color.White}, Enumerable.Range(2, 4).Select(Function(s) c.arruz(s, 4).BackColor).ToArray())
                   ' The text form shows the window assigns the named colour, not an ARGB value
                   ' that merely equals it.
                   Assert.Equal("Color [PaleVioletRed]", c.arruz(3, 4).BackColor.ToString())

                   ' Final: B 948 + (930 - 20), F 940 + 910 (15:10 loses the landing), C 950 + 845.
                   Assert.Equal({"Bohdan", "František", "Cyril", "David", "Aleš", "Emil"}, Sloupec(c.finalovaarruz, 1))
                   ' Only the three finalists get a final position.
                   Assert.Equal({"1", "2", "3", "", "", ""}, Texty(c.superfinalovapozice))
                   Assert.Equal(Cisla(1858, 1850, 1795), Sloupec(c.finalova_vysledektextbox, 0).Take(3).ToArray())
                   ' Column 0 holds the final total and columns 1–2 the flights. Bohdan's second
                   ' flight shows 910, with the penalty of 20 already taken off.
                   Assert.Equal("910" & vbCrLf & "14/40/1/", c.finalova_vysledektextbox(2, 0).Text)
                   Assert.Equal({"20", "0", "0", "", "", ""}, Texty(c.pensf))
                   ' The recount is to the final's best 1858: 1850 / 1858 × 1000 = 995.69 and 1795
                   ' / 1858 × 1000 = 966.09.
                   Assert.Equal(Cisla(1000, 995.69, 966.09), Texty(c.prep_superfinale).Take(3).ToArray())
                   ' Rows follow the final order, but this column and the next two keep each
                   ' competitor's base position, total and recount.
                   Assert.Equal({"2", "1", "3", "4", "5", "6"}, Texty(c.finalovapozice))
                   Assert.Equal(Cisla(1170, 1270, 1125, 1085, 1010, 765), Texty(c.finalovasectvys))
                   Assert.Equal(Cisla(921.26, 1000, 885.83, 854.33, 795.28, 602.36), Texty(c.finalovasectvys_prep))
                   Assert.Equal({"0", "0", "100", "0", "0", "0"}, Texty(c.penf))
                   ' Bohdan's empty round 4 is still marked as struck out in the final's table.
                   Assert.Equal(Color.PaleVioletRed, c.finalovaarruz(5, 0).BackColor)

                   ' Age categories in overall order, recounted to the category's best.
                   Assert.Equal({3, 2, 2}, {c.pocetsenioru, c.pocetjunioru, c.pocetzaku})
                   Assert.Equal({"Bohdan", "Aleš"}, Sloupec(c.jensenioriarr, 1))
                   ' The recount is to the category's best, Bohdan: 1010 / 1170 × 1000 = 863.25.
                   Assert.Equal(Cisla(1000, 863.25), Sloupec(c.jensenioriarr, 7))
                   Assert.Equal({"1", "2"}, Sloupec(c.jenzaciarr, 0))
                   ' Both younger categories are listed together in this table, each name tagged
                   ' "(jun.)".
                   Assert.Equal({"František (jun.)", "Cyril (jun.)", "David (jun.)", "Emil (jun.)"}, Sloupec(c.jenjunioriazaciarr, 1))
                   ' Recounted to František's 1270: 1085 / 1270 × 1000 = 854.33 and 765 / 1270 ×
                   ' 1000 = 602.36.
                   Assert.Equal(Cisla(1000, 885.83, 854.33, 602.36), Sloupec(c.jenjunioriazaciarr, 7))
                   Assert.Equal(Cisla(1125, 1085), Sloupec(c.jenjunioriarr, 6))
                   ' The chosen category is redrawn on this change alone, without another
                   ' recompute.
                   c.ComboBox_vekovakategorie.SelectedIndex = 1
                   Assert.Equal("junioři", c.lbl_selectedagecat.Text)
                   Assert.Equal(1, c.celkemvevybraneagecat)
                   ' Cells are found by name: "age_finalovaarruz_<column>_<row>". Row 1 is David,
                   ' the second junior.
                   Assert.Equal("David", c.Panel13.Controls("age_finalovaarruz_1_1").Text)
                   ' Recounted to the best junior, Cyril: 1085 / 1125 × 1000 = 964.44.
                   Assert.Equal(CStr(964.44), c.Panel13.Controls("age_finalovasectvys_prep_1").Text)
                   ' Cyril's round 3 re-flight of 625 is his best round, so it is struck out and
                   ' green in the category table too.
                   Assert.Equal("625" & vbCrLf & "9/50/4/", c.Panel13.Controls("age_finalovaarruz_4_0").Text)
                   Assert.Equal(Color.GreenYellow, c.Panel13.Controls("age_finalovaarruz_4_0").BackColor)
                   Zavri(c, "rt_main")
               End Sub)
    End Sub

    ''' <summary>F3J (no height rule), the given rounds, no final, no drops, 2 decimals.</summary>
    Private Shared Function F3J(ByVal kola As Integer) As String
        ' kola is written as the round count less one, as in nastaveni.
        Return "<typ>F3J</typ><kola>" & kola - 1 & "</kola><finale>0</finale><startovistfinale>1</startovistfinale><zakl_spatne_smazat>0</zakl_spatne_smazat>" &
            "<zakl_dobre_smazat>0</zakl_dobre_smazat><fin_spatne_smazat>0</fin_spatne_smazat><zaokrouhlovatna>2</zaokrouhlovatna><pricitatpremie>0</pricitatpremie><usefxj>False</usefxj>"
    End Function

    <Fact>
    Public Sub Drops_count_only_when_more_rounds_than_drops_and_the_base_standing_follows_the_chosen_round()
        UI.Run(Sub()
                   ' Without a landing or height rule, F3J points here are the flight seconds:
                   ' 5:00 = 300, 5:10 = 310.
                   Dim c = Otevri("rt_drops", F3J(3), Pilot(1, "Aleš", 0, "z1", "5/0//", "z2", "6/0//", "z3", "4/0//") & Pilot(2, "Bohdan", 0, "z1", "7/0//", "z2", "1/0//", "z3", "5/10//"))
                   ' The index is the number of rounds to strike out, here one worst and one best.
                   c.volbasmazatpoorvzakl.SelectedIndex = 1
                   c.volbasmazatgoodvzakl.SelectedIndex = 1
                   c.Button_prepocitat.PerformClick()
                   ' Index 1 shows the standing after round 2. The recompute is pressed again so
                   ' the choice takes effect.
                   c.zakladnivysledkypokolech.SelectedIndex = 1
                   c.Button_prepocitat.PerformClick()
                   ' After round 2 two drops leave nothing, so none is made; round 3 does not count yet.
                   Assert.Equal({"Aleš", "Bohdan"}, Sloupec(c.arruz, 1))
                   ' Aleš 300 + 360 = 660 against Bohdan 420 + 60 = 480.
                   Assert.Equal(Cisla(660, 480), Texty(c.sectvys))
                   ' Round 3 is greyed as not yet counted.
                   Assert.Equal({Color.White, Color.White, Color.LightGray}, Enumerable.Range(2, 3).Select(Function(s) c.arruz(s, 0).BackColor).ToArray())
                   c.zakladnivysledkypokolech.SelectedIndex = 2
                   c.Button_prepocitat.PerformClick()
                   ' 300 (240 and 360 dropped) against 310 (60 and 420 dropped).
                   Assert.Equal({"Bohdan", "Aleš"}, Sloupec(c.arruz, 1))
                   Assert.Equal(Cisla(310, 300), Texty(c.sectvys))
                   ' Bohdan led after round 2 by neither rule's drop, so the change is measured
                   ' against that standing.
                   Assert.Equal({"+1", "-1"}, Texty(c.postuplabel))
                   Assert.Equal({Color.GreenYellow, Color.PaleVioletRed, Color.White}, Enumerable.Range(2, 3).Select(Function(s) c.arruz(s, 0).BackColor).ToArray())
                   c.volbasmazatpoorvzakl.SelectedIndex = 2
                   c.volbasmazatgoodvzakl.SelectedIndex = 0
                   c.Button_prepocitat.PerformClick()
                   ' Two worst struck out and no best: Aleš keeps 360 and Bohdan keeps 420.
                   Assert.Equal(Cisla(420, 360), Texty(c.sectvys))
                   Assert.Equal({Color.White, Color.PaleVioletRed, Color.PaleVioletRed}, Enumerable.Range(2, 3).Select(Function(s) c.arruz(s, 0).BackColor).ToArray())
                   Zavri(c, "rt_drops")
               End Sub)
    End Sub

    <Fact>
    Public Sub Equal_totals_are_decided_by_the_tie_rules_in_turn_else_the_position_is_shared()
        UI.Run(Sub()
                   ' Every total is 600, so only the tie rules can part them.
                   Dim c = Otevri("rt_ties", F3J(2), Pilot(1, "Aleš", 0, "z1", "5/0//", "z2", "5/0//") & Pilot(2, "Bohdan", 0, "z1", "4/0//", "z2", "6/0//") & Pilot(3, "Cyril", 2, "z1", "6/0//", "z2", "4/0//"))
                   c.Button_prepocitat.PerformClick()
                   Assert.Equal({"Aleš", "Bohdan", "Cyril"}, Sloupec(c.arruz, 1))
                   Assert.Equal({"1", "1", "1"}, Texty(c.pozice))
                   ' lng_ds1: the better last round.
                   c.ComboBox_shodabodu1.SelectedIndex = 1
                   c.Button_prepocitat.PerformClick()
                   ' The last rounds are Bohdan 360, Aleš 300, Cyril 240.
                   Assert.Equal({"Bohdan", "Aleš", "Cyril"}, Sloupec(c.arruz, 1))
                   Assert.Equal({"1", "2", "3"}, Texty(c.pozice))
                   ' The note names the winner, the loser and the rule's text from the loader's
                   ' language strings.
                   Assert.Contains("Bohdan > Aleš (" & MyProject.Forms.loader.lng_ds1 & ")", c.infooporadi.Text)
                   ' lng_ds3 (best round) leaves Bohdan and Cyril equal at 360; lng_ds13 puts the younger first.
                   c.ComboBox_shodabodu1.SelectedIndex = 3
                   c.ComboBox_shodabodu2.SelectedIndex = 13
                   c.Button_prepocitat.PerformClick()
                   Assert.Equal({"Cyril", "Bohdan", "Aleš"}, Sloupec(c.arruz, 1))
                   Assert.Equal({"1", "2", "3"}, Texty(c.pozice))
                   ' Lots cannot be drawn here: the position stays shared and the note says so.
                   c.ComboBox_shodabodu1.SelectedIndex = 14
                   c.ComboBox_shodabodu2.SelectedIndex = 0
                   c.Button_prepocitat.PerformClick()
                   Assert.Equal({"1", "1", "1"}, Texty(c.pozice))
                   Assert.Contains("Aleš = Bohdan (" & MyProject.Forms.loader.lng_ds14 & ")", c.infooporadi.Text)
                   Zavri(c, "rt_ties")
               End Sub)
    End Sub

    <Fact>
    Public Sub Penalty_windows_landing_table_height_rule_and_round_penalties_give_the_round_points()
        ' This is the rules file in the program folder, the one the window reads when recomputing.
        Dim pravidla As String = Path.Combine(Slozka, "definice_pravidel.ini")
        ' A category of its own: 1 point per 2 s, landing table with ranges, from 100 s: 1 point a second
        ' over, 5 from the time, 10 from the landing, 3 from the sum; from 200 s no time points.
        INIAccess.INIWrite(pravidla, "categoryeditor", "cat20", "RT")
        For Each klic As String In {"pocetbodu=1", "pocetvterin=2", "zapis_score_pristani=0-1=30;1-2=20", "penalizace1_let_zacatek=100", "penalizace1_let_konec=199",
                                     "penalizace1_let_odecistzavterinu=1", "penalizace1_let_odecistzvterin=5", "penalizace1_let_odecistzpristani=10", "penalizace1_let_odecistzsouctu=3",
                                     "penalizace2_let_zacatek=200", "penalizace2_let_konec=2000", "penalizace2_let_vynulovatletovycas=True"}
            ' The key is the text before the first "=", and the value is everything after it. So
            ' "zapis_score_pristani=0-1=30;1-2=20" keeps "0-1=30;1-2=20" whole.
            INIAccess.INIWrite(pravidla, "RT", Split(klic, "=")(0), Mid(klic, InStr(klic, "=") + 1))
        Next
        ' UI.Run rethrows failures, so Finally restores the rules file even when an assertion
        ' fails.
        Try
            UI.Run(Sub()
                       Dim c = Otevri("rt_pen", "<typ>RT</typ><kola>2</kola><finale>0</finale><zakl_spatne_smazat>0</zakl_spatne_smazat><zakl_dobre_smazat>0</zakl_dobre_smazat>" &
                                      "<zaokrouhlovatna>2</zaokrouhlovatna><usefxj>True</usefxj><fxjvypinaci>100</fxjvypinaci><fxjnad>2</fxjnad><fxjstyl>1</fxjstyl>",
                                      Pilot(1, "Aleš", 0, "z1", "2/0/0,5/", "pz1", "1", "z2", "4/0/1/110", "z3", "1/0/5/", "pz3", "7", "z3_opravny", "1/30/2/", "pz3_opravny", "5"))
                       c.Button_prepocitat.PerformClick()
                       ' 120 s: 60 - 21 - 5, landing 30 - 10, less 3, less the penalty 1. 240 s: no time points,
                       ' landing 30, 10 m over 100 m at 2 points. The re-flight 90 s: 45 + 20 less its own penalty 5.
                       Assert.Equal({"50" & vbCrLf & "2/0/0,5/", "10" & vbCrLf & "4/0/1/110", "60" & vbCrLf & "1/30/2/"}, Enumerable.Range(2, 3).Select(Function(s) c.arruz(s, 0).Text).ToArray())
                       ' Sum of the three shown rounds: 50 + 10 + 60 = 120.
                       Assert.Equal(Cisla(120), Texty(c.sectvys))
                       ' The penalties 1 and 5 of the counted flights make 6. The 7 of the
                       ' replaced round 3 does not count.
                       Assert.Equal({"6"}, Texty(c.pen))
                       Zavri(c, "rt_pen")
                   End Sub)
        Finally
            INIAccess.INIDelete(pravidla, "RT")
            ' cat20 is left in place with an empty value rather than removed.
            INIAccess.INIWrite(pravidla, "categoryeditor", "cat20", "")
        End Try
    End Sub

    <Fact>
    Public Sub Recount_to_1000_rounding_and_bonus_points_follow_the_settings()
        UI.Run(Sub()
                   ' One round each: 300, 250,4 and 200,6 seconds, with bonuses of 50 and 30 for
                   ' the first two places.
                   Dim c = Otevri("rt_recount", F3J(1) & "<bonuspoints>50;30</bonuspoints>", Pilot(1, "Aleš", 0, "z1", "5/0//") & Pilot(2, "Bohdan", 0, "z1", "4/10,4//") & Pilot(3, "Cyril", 0, "z1", "3/20,6//"))
                   c.ComboBox_zaokrouhlovatna.SelectedIndex = 0
                   c.Button_prepocitat.PerformClick()
                   ' Rounding to 0 decimals turns 250,4 into 250 and 200,6 into 201.
                   Assert.Equal({"300", "250", "201"}, Texty(c.sectvys))
                   ' The recount uses the rounded totals: 250 / 300 × 1000 gives 833, where 250,4
                   ' would give 835.
                   Assert.Equal({"1000", "833", "670"}, Texty(c.sectvys_prep))
                   Assert.Equal({"1000", "833", "670"}, Texty(c.finalovasectvys_prep))
                   ' Index 1 turns the recount off, so the recount column repeats the plain
                   ' totals. The next line turns the bonus on.
                   c.ComboBox_prepocitavatna1000.SelectedIndex = 1
                   c.ComboBox_pricitatpremie.SelectedIndex = 1
                   c.Button_prepocitat.PerformClick()
                   Assert.Equal({"300", "250", "201"}, Texty(c.sectvys_prep))
                   ' The third place gets no bonus, so it adds 0.
                   Assert.Equal({"1000 + 50 = 1050", "833 + 30 = 863", "670 + 0 = 670"}, Texty(c.finalovasectvys_prep))
                   Assert.Equal({"1000 + 50 = 1050", "833 + 30 = 863", "670 + 0 = 670"}, Sloupec(c.jensenioriarr, 4))
                   ' The overall column now takes the plain totals as its base, instead of the
                   ' recount.
                   c.ComboBox_prepna1000celkove.SelectedIndex = 1
                   c.Button_prepocitat.PerformClick()
                   Assert.Equal({"300 + 50 = 350", "250 + 30 = 280", "201 + 0 = 201"}, Texty(c.finalovasectvys_prep))
                   Zavri(c, "rt_recount")
               End Sub)
    End Sub

    <Fact>
    Public Sub Final_drops_the_worst_flight_keeps_base_order_on_equal_totals_and_is_left_out_without_a_final()
        UI.Run(Sub()
                   Dim c = Otevri("rt_final", F3J(1), Pilot(1, "Aleš", 0, "z1", "9/0//", "f1", "10/0//", "f2", "9/0//", "f3", "5/0//") &
                                  Pilot(2, "Bohdan", 0, "z1", "8/0//", "f1", "10/0//", "f2", "5/0//", "f3", "9/0//") & Pilot(3, "Cyril", 0, "z1", "7/0//", "f1", "15/0//"))
                   c.volbafinale.SelectedIndex = 3
                   c.volbastartovistfinale.SelectedIndex = 1
                   ' Strikes out each finalist's single worst final flight.
                   c.volbasmazatpoorvfin.SelectedIndex = 1
                   c.Button_prepocitat.PerformClick()
                   Assert.Equal({4, 2}, {c.pocetfinkol, c.pocetstartovistfinale})
                   Assert.Equal({"Aleš", "Bohdan", "Cyril"}, Sloupec(c.finalovaarruz, 1))
                   ' Aleš 600 + 540 and Bohdan 600 + 540, each with a 300 struck out. The totals
                   ' are equal, so Aleš stays first by his better base total, 540 against 480.
                   Assert.Equal(Cisla(1140, 1140), Sloupec(c.finalova_vysledektextbox, 0).Take(2).ToArray())
                   ' Cyril, third in the base rounds, is not among the two finalists.
                   Assert.Equal({"1", "2", ""}, Texty(c.superfinalovapozice))
                   ' Column 3 is Aleš's f3 and column 2 (next line) is Bohdan's f2: each one's
                   ' struck-out 300.
                   Assert.Equal(Color.PaleVioletRed, c.finalova_vysledektextbox(3, 0).BackColor)
                   Assert.Equal(Color.PaleVioletRed, c.finalova_vysledektextbox(2, 1).BackColor)
                   ' Cyril's 15:00 flight is not shown, because he did not reach the final.
                   Assert.Equal("", c.finalova_vysledektextbox(1, 2).Text)
                   c.volbafinale.SelectedIndex = 0
                   c.Button_prepocitat.PerformClick()
                   Assert.Equal({1, 0}, {c.pocetfinkol, c.pocetstartovistfinale})
                   ' Without a final, no final positions are given, and the final table keeps the
                   ' base order.
                   Assert.Equal({"", "", ""}, Texty(c.superfinalovapozice))
                   Assert.Equal({"1", "2", "3"}, Texty(c.finalovapozice))
                   Zavri(c, "rt_final")
               End Sub)
    End Sub

End Class
