Imports welderio.My

''' <summary>
''' The results of the contest window (core.vysledky): a contest made for the test is opened from the
''' loader and recomputed with the button on the Výsledky page; expected numbers are worked out by hand
''' from the F5J rules shipped in definice_pravidel.ini (1 point a second, landing table 1 m = 50 …
''' 10 m = 5, 601–659 s zeroes the landing, from 660 s (finals 960 s) the flight is 0) and the height
''' rule 0,5 point a metre up to 200 m and 3 points a metre above.
''' </summary>
Public Class ResultsTests

    Private Shared ReadOnly souteze As String = Path.Combine(Slozka, "..", "souteze")

    ' 4 rounds, drop 1 worst and 1 best, a final of 2 flights for 3, recount to 1000, 2 decimals.
    Private Const nastaveni As String = "<typ>F5J</typ><kola>3</kola><finale>2</finale><startovistfinale>2</startovistfinale><startovist>2</startovist>" &
        "<zakl_spatne_smazat>1</zakl_spatne_smazat><zakl_dobre_smazat>1</zakl_dobre_smazat><fin_spatne_smazat>0</fin_spatne_smazat><fin_dobre_smazat>0</fin_dobre_smazat>" &
        "<zaokrouhlovatna>2</zaokrouhlovatna><prepocitavatna1000>0</prepocitavatna1000><prepocitavatna1000celkove>0</prepocitavatna1000celkove><pricitatpremie>0</pricitatpremie>" &
        "<shodabodu1>0</shodabodu1><shodabodu2>0</shodabodu2><usefxj>True</usefxj><fxjvypinaci>200</fxjvypinaci><fxjnad>3</fxjnad><fxjpod>0,5</fxjpod><fxjstyl>0</fxjstyl>"

    ''' <summary>A competitor: name, age category, then element/value pairs of his results.</summary>
    Private Shared Function Pilot(ByVal id As Integer, ByVal jmeno As String, ByVal kategorie As Integer, ByVal ParamArray vysledky() As String) As String
        Dim s As String = "<uzivatel id=""" & id & """><id>" & id & "</id><jmeno>" & jmeno & "</jmeno><kategorie>" & kategorie & "</kategorie>"
        For i As Integer = 0 To vysledky.Length - 2 Step 2
            s &= "<vysledek_" & vysledky(i) & ">" & vysledky(i + 1) & "</vysledek_" & vysledky(i) & ">"
        Next
        Return s & "</uzivatel>"
    End Function

    ''' <summary>Six competitors, two of each age category, with a re-flight, penalties, an empty round and a final.</summary>
    Private Shared ReadOnly piloti As String =
        Pilot(1, "Aleš", 0, "z1", "9/0/1/", "z2", "8/20/3/210", "z3", "9/30/2/", "z4", "7/0//") &
        Pilot(2, "Bohdan", 0, "z1", "10/0/1/", "z2", "9/0/11/", "z3", "10/30/1/", "f1", "14/58/1/", "f2", "14/40/1/", "pf2", "20") &
        Pilot(3, "Cyril", 1, "z1", "8/0/2/", "z2", "9/10/1/", "z3", "11/5/1/", "z3_opravny", "9/50/4/", "z4", "9/20/5/", "pz4", "100", "f1", "15/0/1/", "f2", "13/20/2/") &
        Pilot(4, "David", 1, "z1", "6/0/5/", "z2", "9/40/2/", "z3", "8/0/6/", "z4", "9/0/3/") &
        Pilot(5, "Emil", 2, "z1", "5/0/10/", "z2", "6/30/4/", "z3", "7/0/8/", "z4", "5/30/9/") &
        Pilot(6, "František", 2, "z1", "9/50/1/", "z2", "9/55/1/", "z4", "9/45/2/", "f1", "14/50/1/", "f2", "15/10/1/")

    ''' <summary>Writes the contest, opens it from the loader as a user would and returns the window.</summary>
    Private Shared Function Otevri(ByVal jmeno As String, ByVal data As String, ByVal uzivatele As String) As core
        Directory.CreateDirectory(souteze)
        File.WriteAllText(Path.Combine(souteze, jmeno & ".xml"), "<?xml version=""1.0"" encoding=""utf-8""?><sorgdata><data><desc>Test " & jmeno & "</desc>" & data & "</data>" & uzivatele & "</sorgdata>")
        Dim l = MyProject.Forms.loader
        l.Show()
        l.nacti_souteze()
        l.lstFiles.SelectedItem = l.lstFiles.Items.Cast(Of String).First(Function(s) s.StartsWith(jmeno & " - "))
        l.btnotevrit.PerformClick()
        Dim c = MyProject.Forms.core
        c.TabControl1.SelectedTab = c.TabPage4
        Return c
    End Function

    Private Shared Sub Zavri(ByVal c As core, ByVal jmeno As String)
        c.Close()
        File.Delete(Path.Combine(souteze, jmeno & ".xml"))
    End Sub

    Private Shared Function Texty(ByVal bunky As IEnumerable(Of Control)) As String()
        Return bunky.Select(Function(b) b.Text).ToArray()
    End Function

    Private Shared Function Sloupec(Of T As Control)(ByVal mrizka As T(,), ByVal s As Integer) As String()
        Return Enumerable.Range(0, mrizka.GetLength(1)).Select(Function(r) mrizka(s, r).Text).ToArray()
    End Function

    Private Shared Function Cisla(ByVal ParamArray c() As Double) As String()
        Return c.Select(Function(x) CStr(x)).ToArray()
    End Function

    <Fact>
    Public Sub Recompute_button_fills_base_final_and_age_results_as_worked_out_by_hand()
        UI.Run(Sub()
                   Dim c = Otevri("rt_main", nastaveni, piloti)
                   Assert.False(c.kontrola2)
                   c.Button_prepocitat.PerformClick()
                   Assert.True(c.kontrola2)
                   Assert.Equal({6, 4, 3, 3}, {c.pocetsoutezicich, c.pocetzaklkol, c.pocetfinkol, c.pocetstartovistfinale})
                   ' Counted rounds (the worst and the best struck out): F 640+630, B 540+630 (10:30 loses the
                   ' landing, the empty round is 0), C 525+600 (re-flight 625 replaces the 0 of 11:05, 590 less
                   ' the penalty 100), D 505+580, A 590+420 (210 m costs 130), E 425+340.
                   Assert.Equal({"František", "Bohdan", "Cyril", "David", "Aleš", "Emil"}, Sloupec(c.arruz, 1))
                   Assert.Equal(Cisla(1270, 1170, 1125, 1085, 1010, 765), Texty(c.sectvys))
                   Assert.Equal({"1", "2", "3", "4", "5", "6"}, Texty(c.pozice))
                   Assert.Equal(Cisla(1000, 921.26, 885.83, 854.33, 795.28, 602.36), Texty(c.sectvys_prep))
                   ' After round 3 Aleš (590) was 4th before David (505).
                   Assert.Equal({"0", "0", "0", "+1", "-1", "0"}, Texty(c.postuplabel))
                   Assert.Equal({"0", "0", "100", "0", "0", "0"}, Texty(c.pen))
                   Assert.Equal("0" & vbCrLf & "///", c.arruz(5, 1).Text)
                   Assert.Equal(Color.PaleVioletRed, c.arruz(5, 1).BackColor)
                   Assert.Equal(Color.GreenYellow, c.arruz(2, 1).BackColor)
                   Assert.Equal("625" & vbCrLf & "9/50/4/", c.arruz(4, 2).Text)
                   Assert.Equal("490" & vbCrLf & "9/20/5/", c.arruz(5, 2).Text)
                   Assert.Equal("410" & vbCrLf & "8/20/3/210", c.arruz(3, 4).Text)
                   Assert.Equal({Color.White, Color.PaleVioletRed, Color.GreenYellow, Color.White}, Enumerable.Range(2, 4).Select(Function(s) c.arruz(s, 4).BackColor).ToArray())
                   Assert.Equal("Color [PaleVioletRed]", c.arruz(3, 4).BackColor.ToString())

                   ' Final: B 948 + (930 - 20), F 940 + 910 (15:10 loses the landing), C 950 + 845.
                   Assert.Equal({"Bohdan", "František", "Cyril", "David", "Aleš", "Emil"}, Sloupec(c.finalovaarruz, 1))
                   Assert.Equal({"1", "2", "3", "", "", ""}, Texty(c.superfinalovapozice))
                   Assert.Equal(Cisla(1858, 1850, 1795), Sloupec(c.finalova_vysledektextbox, 0).Take(3).ToArray())
                   Assert.Equal("910" & vbCrLf & "14/40/1/", c.finalova_vysledektextbox(2, 0).Text)
                   Assert.Equal({"20", "0", "0", "", "", ""}, Texty(c.pensf))
                   Assert.Equal(Cisla(1000, 995.69, 966.09), Texty(c.prep_superfinale).Take(3).ToArray())
                   Assert.Equal({"2", "1", "3", "4", "5", "6"}, Texty(c.finalovapozice))
                   Assert.Equal(Cisla(1170, 1270, 1125, 1085, 1010, 765), Texty(c.finalovasectvys))
                   Assert.Equal(Cisla(921.26, 1000, 885.83, 854.33, 795.28, 602.36), Texty(c.finalovasectvys_prep))
                   Assert.Equal({"0", "0", "100", "0", "0", "0"}, Texty(c.penf))
                   Assert.Equal(Color.PaleVioletRed, c.finalovaarruz(5, 0).BackColor)

                   ' Age categories in overall order, recounted to the category's best.
                   Assert.Equal({3, 2, 2}, {c.pocetsenioru, c.pocetjunioru, c.pocetzaku})
                   Assert.Equal({"Bohdan", "Aleš"}, Sloupec(c.jensenioriarr, 1))
                   Assert.Equal(Cisla(1000, 863.25), Sloupec(c.jensenioriarr, 7))
                   Assert.Equal({"1", "2"}, Sloupec(c.jenzaciarr, 0))
                   Assert.Equal({"František (jun.)", "Cyril (jun.)", "David (jun.)", "Emil (jun.)"}, Sloupec(c.jenjunioriazaciarr, 1))
                   Assert.Equal(Cisla(1000, 885.83, 854.33, 602.36), Sloupec(c.jenjunioriazaciarr, 7))
                   Assert.Equal(Cisla(1125, 1085), Sloupec(c.jenjunioriarr, 6))
                   c.ComboBox_vekovakategorie.SelectedIndex = 1
                   Assert.Equal("junioři", c.lbl_selectedagecat.Text)
                   Assert.Equal(1, c.celkemvevybraneagecat)
                   Assert.Equal("David", c.Panel13.Controls("age_finalovaarruz_1_1").Text)
                   Assert.Equal(CStr(964.44), c.Panel13.Controls("age_finalovasectvys_prep_1").Text)
                   Assert.Equal("625" & vbCrLf & "9/50/4/", c.Panel13.Controls("age_finalovaarruz_4_0").Text)
                   Assert.Equal(Color.GreenYellow, c.Panel13.Controls("age_finalovaarruz_4_0").BackColor)
                   Zavri(c, "rt_main")
               End Sub)
    End Sub

End Class
