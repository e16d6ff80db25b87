''' <summary>
''' The results part of the contest window: prepocitatvysledky computes the standings from the
''' stored round results and fills the grids on the Výsledky page that the result sheets read.
''' A stored result is "minutes/seconds/landing/start height" ("///" = none); the rules are in
''' the README, section "Výsledky".
''' </summary>
Partial Public Class core

    ''' <summary>True once prepocitatvysledky has filled the members below; the sheets print only then.</summary>
    Public kontrola2 As Boolean = False
    Public pocetsoutezicich As Integer = 0
    Public pocetzaklkol As Integer = 0
    ''' <summary>Final flights + 1; there is a final when it is above 1.</summary>
    Public pocetfinkol As Integer = 0
    ''' <summary>Competitors who fly the final (0 without a final).</summary>
    Public pocetstartovistfinale As Integer = 0
    ''' <summary>Seniors + 1, as tiskovy_formular_16 reads it.</summary>
    Public pocetsenioru As Integer = 1
    Public pocetjunioru As Integer = 0
    Public pocetzaku As Integer = 0
    ''' <summary>Last row index of the age category shown in Panel13 (-1 when it is empty).</summary>
    Public celkemvevybraneagecat As Integer = -1

    ' Base standing after the round chosen in zakladnivysledkypokolech, row = position order.
    ' arruz: column 0 = pozice, 1 = name, 1 + r = round r.
    Public pozice() As Label = {}
    Public sectvys() As Label = {}
    Public sectvys_prep() As Label = {}
    Public postuplabel() As Label = {}
    Public pen() As Label = {}
    Public arruz(,) As Label

    ' Overall standing: finalists in final order first, then the others in base order (all rounds).
    ' finalovaarruz: column 0 = overall position, 1 = name, 1 + r = round r.
    ' finalova_vysledektextbox: column 0 = final total, j = final flight j.
    Public finalovaarruz(,) As Label
    Public finalovapozice() As Label = {}
    Public finalovasectvys() As Label = {}
    Public finalovasectvys_prep() As Label = {}
    Public penf() As Label = {}
    Public superfinalovapozice() As Label = {}
    Public prep_superfinale() As Label = {}
    Public pensf() As Label = {}
    Public finalova_vysledektextbox(,) As TextBox

    ' Age categories in overall order: column 0 = position in the category, 1 = name, 1 + r = round r,
    ' pocetzaklkol + 2 = total, pocetzaklkol + 3 = recount in the category.
    Public jensenioriarr(,) As Label
    Public jenjunioriarr(,) As Label
    Public jenzaciarr(,) As Label
    Public jenjunioriazaciarr(,) As Label

    ''' <summary>One competitor's stored results, scored.</summary>
    Private Class vysledekzavodnika
        Public jmeno As String
        Public kategorie As Integer
        ''' <summary>Position in the competitor list (the groups for rule lng_ds6).</summary>
        Public poradi As Integer
        Public body(10) As Double
        Public text(10) As String
        Public penale(10) As Double
        Public cas(10) As Double
        Public pristani(10) As Double
        Public vyska(10) As Double
        Public fbody(3) As Double
        Public ftext(3) As String
        Public fpenale(3) As Double
    End Class

    ''' <summary>One row of a standing.</summary>
    Private Class radek
        Public z As vysledekzavodnika
        Public celkem As Double
        Public barva(10) As Color
        Public pen As Double
        Public vyhry As Integer
        Public pozice As Integer
        Public ftotal As Double
        Public fbarva(3) As Color
        Public fpen As Double
    End Class

    ' The rules of the contest's category, read at each recalculation.
    Private bodu As Double
    Private vterin As Double
    Private pristavaci As List(Of Double())
    Private usefxj As Boolean
    Private desetin As Integer
    ''' <summary>Cells not placed on the page (jen*arr, empty final rows), disposed at the next run.</summary>
    Private volnebunky As New List(Of Control)

    ''' <summary>
    ''' Recalculates every standing from the competitors in uzivatel() and the current settings.
    ''' ukazatpracuji: show the busy window meanwhile (the recalculate button); save_nastaveni passes
    ''' False because it shows that window itself around the save and this call.
    ''' </summary>
    Public Sub prepocitatvysledky(ByVal ukazatpracuji As Boolean)
        If ukazatpracuji Then loader.thread_pracuji(True)
        Try
            kontrola2 = False
            nactipravidla()
            pocetzaklkol = volbakol.SelectedIndex + 1
            pocetfinkol = volbafinale.SelectedIndex + 1
            Dim zz As New List(Of vysledekzavodnika)
            For i As Integer = 0 To uzivatel.Length - 1
                If uzivatel(i).id > 0 Then zz.Add(nactizavodnika(uzivatel(i), zz.Count))
            Next
            pocetsoutezicich = zz.Count
            If zakladnivysledkypokolech.Items.Count <> pocetzaklkol Then
                Dim vybrane As Integer = zakladnivysledkypokolech.SelectedIndex
                zakladnivysledkypokolech.Items.Clear()
                For r As Integer = 1 To pocetzaklkol
                    zakladnivysledkypokolech.Items.Add(r & ". " & loader.lng_round)
                Next
                If vybrane < 0 Or vybrane >= pocetzaklkol Then vybrane = pocetzaklkol - 1
                zakladnivysledkypokolech.SelectedIndex = vybrane
            End If
            If zakladnivysledkypokolech.SelectedIndex < 0 Then zakladnivysledkypokolech.SelectedIndex = pocetzaklkol - 1
            For Each c As Control In volnebunky
                c.Dispose()
            Next
            volnebunky.Clear()
            Dim poznamky As New List(Of String)
            zakladnivysledky(zz, zakladnivysledkypokolech.SelectedIndex + 1, poznamky)
            Dim celk As List(Of radek) = celkovevysledky(zz)
            vekovekategorie(celk)
            If ComboBox_shodabodu1.SelectedIndex > 0 Or ComboBox_shodabodu2.SelectedIndex > 0 Then
                poznamky.Insert(0, loader.lng_incase1 & " " & String.Join(", ", {ComboBox_shodabodu1, ComboBox_shodabodu2}.Where(Function(c) c.SelectedIndex > 0).Select(Function(c) CStr(c.SelectedItem))))
            End If
            infooporadi.Text = String.Join(vbCrLf, poznamky)
            kontrola2 = True
            vekovakategorie_zobraz()
        Finally
            If ukazatpracuji Then loader.thread_pracuji(False)
        End Try
    End Sub

    Private Sub Button_prepocitat_Click(sender As Object, e As EventArgs) Handles Button_prepocitat.Click
        prepocitatvysledky(True)
    End Sub

    Private Sub ComboBox_vekovakategorie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_vekovakategorie.SelectedIndexChanged
        If kontrola2 Then vekovakategorie_zobraz()
    End Sub

    ''' <summary>A number typed with "," or "."; an empty or unreadable field counts as 0.</summary>
    Private Function cislo(ByVal s As String) As Double
        Dim d As Double
        If Double.TryParse(Trim(s).Replace(",", "."), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return d
        Return 0
    End Function

    ''' <summary>Rounded as ComboBox_zaokrouhlovatna says (its index is the number of decimals).</summary>
    Private Function zaokrouhli(ByVal x As Double) As Double
        Return Math.Round(x, desetin, MidpointRounding.AwayFromZero) + 0.0
    End Function

    Private Function pravidlo(ByVal klic As String, ByVal vychozi As String) As String
        Return INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", CStr(volbakategorie.SelectedItem), klic, vychozi)
    End Function

    Private Sub nactipravidla()
        desetin = Math.Max(0, ComboBox_zaokrouhlovatna.SelectedIndex)
        bodu = cislo(pravidlo("pocetbodu", "0"))
        vterin = cislo(pravidlo("pocetvterin", "0"))
        If bodu <= 0 Or vterin <= 0 Then
            bodu = 1
            vterin = 1
        End If
        ' Landing table "distance=points;…": per item the last number is the points, the one before
        ' it the greatest distance (m) that still gets them.
        pristavaci = New List(Of Double())
        For Each polozka As String In Split(pravidlo("zapis_score_pristani", ""), ";")
            Dim cisla = System.Text.RegularExpressions.Regex.Matches(polozka, "\d+([.,]\d+)?")
            If cisla.Count >= 2 Then pristavaci.Add({cislo(cisla(cisla.Count - 2).Value), cislo(cisla(cisla.Count - 1).Value)})
        Next
        pristavaci.Sort(Function(a, b) a(0).CompareTo(b(0)))
        Dim n As Xml.XmlNode = actual_contest_xml.SelectSingleNode("sorgdata/data/usefxj")
        If n IsNot Nothing Then
            usefxj = n.InnerText = "True"
        Else
            usefxj = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", CStr(volbakategorie.SelectedItem), "usefxj", "False") = "True"
        End If
    End Sub

    Private Function pole(ByVal z As zavodnik, ByVal nazev As String) As String
        Return CStr(CallByName(z, nazev, CallType.Get))
    End Function

    Private Function prazdne(ByVal vysledek As String) As Boolean
        Return Replace(vysledek, "/", "").Trim() = ""
    End Function

    ''' <summary>Scores the stored rounds and final flights; a filled re-flight replaces its round.</summary>
    Private Function nactizavodnika(ByVal u As zavodnik, ByVal poradi As Integer) As vysledekzavodnika
        Dim z As New vysledekzavodnika With {.jmeno = u.jmeno, .kategorie = u.kategorie, .poradi = poradi}
        For r As Integer = 1 To pocetzaklkol
            Dim v As String = pole(u, "vysledek_Z" & r)
            Dim p As String = pole(u, "vysledek_PZ" & r)
            If Not prazdne(pole(u, "vysledek_Z" & r & "_opravny")) Then
                v = pole(u, "vysledek_Z" & r & "_opravny")
                p = pole(u, "vysledek_PZ" & r & "_opravny")
            End If
            z.text(r) = v
            z.penale(r) = cislo(p)
            z.body(r) = zaokrouhli(bodyletu(v, "let", z.cas(r), z.pristani(r), z.vyska(r)) - z.penale(r))
        Next
        For j As Integer = 1 To pocetfinkol - 1
            Dim v As String = pole(u, "vysledek_F" & j)
            Dim p As String = pole(u, "vysledek_PF" & j)
            If Not prazdne(pole(u, "vysledek_F" & j & "_opravny")) Then
                v = pole(u, "vysledek_F" & j & "_opravny")
                p = pole(u, "vysledek_PF" & j & "_opravny")
            End If
            z.ftext(j) = v
            z.fpenale(j) = cislo(p)
            z.fbody(j) = zaokrouhli(bodyletu(v, "final", 0, 0, 0) - z.fpenale(j))
        Next
        Return z
    End Function

    ''' <summary>
    ''' Points of one flight "min/s/landing/height" before the round penalty: time points
    ''' (pocetbodu per pocetvterin seconds), landing points from the landing table, the two penalty
    ''' windows of definice_pravidel.ini (druh "let" = base round, "final"), the start height
    ''' penalty when usefxj. Gives back the time (s), landing points and height for the tie rules.
    ''' </summary>
    Private Function bodyletu(ByVal vysledek As String, ByVal druh As String, ByRef cas As Double, ByRef pristani As Double, ByRef vyska As Double) As Double
        Dim casti() As String = Split(vysledek & "///", "/")
        cas = cislo(casti(0)) * 60 + cislo(casti(1))
        vyska = cislo(casti(3))
        Dim bodycas As Double = cas * bodu / vterin
        pristani = 0
        If Trim(casti(2)) <> "" Then
            Dim vzdalenost As Double = cislo(casti(2))
            If pristavaci.Count = 0 Then pristani = vzdalenost
            For Each polozka As Double() In pristavaci
                If vzdalenost <= polozka(0) Then
                    pristani = polozka(1)
                    Exit For
                End If
            Next
        End If
        Dim odsouctu As Double = 0
        Dim nic As Boolean = False
        For w As Integer = 1 To 2
            Dim k As String = "penalizace" & w & "_" & druh & "_"
            Dim zacatek As Double = cislo(pravidlo(k & "zacatek", If(druh = "let", If(w = 1, "600", "660"), If(w = 1, "900", "960"))))
            Dim konec As Double = cislo(pravidlo(k & "konec", If(w = 1, If(druh = "let", "659", "959"), "2000")))
            If Fix(cas) >= zacatek And Fix(cas) <= konec Then
                bodycas = bodycas - cislo(pravidlo(k & "odecistzavterinu", "0")) * (Fix(cas) - zacatek + 1) - cislo(pravidlo(k & "odecistzvterin", "0"))
                pristani = pristani - cislo(pravidlo(k & "odecistzpristani", "0"))
                odsouctu = odsouctu + cislo(pravidlo(k & "odecistzsouctu", "0"))
                If pravidlo(k & "vynulovatletovycas", "False") = "True" Then bodycas = 0
                If pravidlo(k & "vynulovatpristani", "False") = "True" Then pristani = 0
                If pravidlo(k & "vynulovatvse", "False") = "True" Then nic = True
            End If
        Next
        bodycas = Math.Max(0, bodycas)
        pristani = Math.Max(0, pristani)
        Dim vyskove As Double = 0
        If usefxj Then
            Dim hranice As Double = fxj_vypinaci.Value
            vyskove = fxj_nad.Value * Math.Max(0, vyska - hranice)
            If fxj_pocitatdlestylu.SelectedIndex = 0 Then vyskove = vyskove + fxj_pod.Value * Math.Min(vyska, hranice)
        End If
        If nic Then Return 0
        Return bodycas + pristani - vyskove - odsouctu
    End Function

    ''' <summary>
    ''' Standing after round k: the sum of rounds 1..k less the dropped worst and best rounds (only
    ''' when more rounds than drops are flown), ordered by the total, then by the two tie rules;
    ''' still equal rows share the position. poznamky gets how the ties were decided.
    ''' </summary>
    Private Function poradi(ByVal zz As List(Of vysledekzavodnika), ByVal k As Integer, ByVal poznamky As List(Of String)) As List(Of radek)
        Dim nejhorsich As Integer = Math.Max(0, volbasmazatpoorvzakl.SelectedIndex)
        Dim nejlepsich As Integer = Math.Max(0, volbasmazatgoodvzakl.SelectedIndex)
        If nejhorsich + nejlepsich >= k Then
            nejhorsich = 0
            nejlepsich = 0
        End If
        Dim radky As New List(Of radek)
        For Each z As vysledekzavodnika In zz
            Dim rr As New radek With {.z = z}
            Dim kola As List(Of Integer) = Enumerable.Range(1, k).OrderBy(Function(r) z.body(r)).ToList()
            For r As Integer = 1 To 10
                rr.barva(r) = If(r <= k, Color.White, Color.LightGray)
            Next
            For i As Integer = 0 To nejhorsich - 1
                rr.barva(kola(i)) = Color.PaleVioletRed
            Next
            For i As Integer = 0 To nejlepsich - 1
                rr.barva(kola(k - 1 - i)) = Color.GreenYellow
            Next
            For r As Integer = 1 To k
                If rr.barva(r) = Color.White Then rr.celkem = rr.celkem + z.body(r)
                rr.pen = rr.pen + z.penale(r)
            Next
            rr.celkem = zaokrouhli(rr.celkem)
            radky.Add(rr)
        Next
        ' Group wins (lng_ds6): with no draw stored, a group is the competitors in list order by the
        ' contest's start places; the best points of a group in a round win it.
        Dim skupina As Integer = Math.Max(1, volbastartovistzakl.SelectedIndex + 1)
        For r As Integer = 1 To k
            For Each rr As radek In radky
                Dim kolo As Integer = r
                Dim nej As Double = radky.Where(Function(x) x.z.poradi \ skupina = rr.z.poradi \ skupina).Max(Function(x) x.z.body(kolo))
                If rr.z.body(r) > 0 And rr.z.body(r) = nej Then rr.vyhry = rr.vyhry + 1
            Next
        Next
        ' Insertion sort keeps list order among rows the rules leave equal.
        Dim serazene As New List(Of radek)
        For Each rr As radek In radky
            Dim i As Integer = serazene.Count
            While i > 0 AndAlso srovnej(rr, serazene(i - 1), k) < 0
                i = i - 1
            End While
            serazene.Insert(i, rr)
        Next
        For i As Integer = 0 To serazene.Count - 1
            serazene(i).pozice = i + 1
            If i > 0 AndAlso serazene(i).celkem = serazene(i - 1).celkem Then
                Dim a As radek = serazene(i - 1)
                Dim b As radek = serazene(i)
                Dim rozhodlo As ComboBox = Nothing
                For Each c As ComboBox In {ComboBox_shodabodu1, ComboBox_shodabodu2}
                    If rozhodlo Is Nothing AndAlso srovnejdle(a, b, c.SelectedIndex, k) <> 0 Then rozhodlo = c
                Next
                If rozhodlo Is Nothing Then b.pozice = a.pozice
                If poznamky IsNot Nothing Then
                    If rozhodlo Is Nothing Then
                        poznamky.Add(a.z.jmeno & " = " & b.z.jmeno & If(ComboBox_shodabodu1.SelectedIndex = 14 Or ComboBox_shodabodu2.SelectedIndex = 14, " (" & loader.lng_ds14 & ")", ""))
                    Else
                        poznamky.Add(a.z.jmeno & " > " & b.z.jmeno & " (" & CStr(rozhodlo.SelectedItem) & ")")
                    End If
                End If
            End If
        Next
        Return serazene
    End Function

    ''' <summary>Below 0 when a goes before b.</summary>
    Private Function srovnej(ByVal a As radek, ByVal b As radek, ByVal k As Integer) As Integer
        If a.celkem <> b.celkem Then Return If(a.celkem > b.celkem, -1, 1)
        Dim c As Integer = srovnejdle(a, b, ComboBox_shodabodu1.SelectedIndex, k)
        If c = 0 Then c = srovnejdle(a, b, ComboBox_shodabodu2.SelectedIndex, k)
        Return c
    End Function

    ''' <summary>
    ''' The tie rule lng_ds{pravidlo} over rounds 1..k. Rules that cannot be computed from the stored
    ''' results decide nothing: 10 (base position, which is what is being decided) and 14 (lots).
    ''' </summary>
    Private Function srovnejdle(ByVal a As radek, ByVal b As radek, ByVal pravidlo As Integer, ByVal k As Integer) As Integer
        Dim hodnota = Function(x As radek) As Double
                          Dim z As vysledekzavodnika = x.z
                          Dim kola = Enumerable.Range(1, k)
                          Select Case pravidlo
                              Case 1 : Return z.body(k)
                              Case 2 : Return z.body(1)
                              Case 3 : Return kola.Max(Function(r) z.body(r))
                              Case 4 : Return kola.Sum(Function(r) z.pristani(r))
                              Case 5 : Return kola.Sum(Function(r) z.cas(r))
                              Case 6 : Return x.vyhry
                              Case 7 : Return kola.Where(Function(r) x.barva(r) <> Color.White).Sum(Function(r) z.body(r))
                              Case 8 : Return kola.Average(Function(r) z.body(r))
                              Case 9 : Return Enumerable.Range(1, Math.Max(0, pocetfinkol - 1)).Sum(Function(j) z.fbody(j))
                              Case 11 : Return -kola.Sum(Function(r) z.penale(r))
                              Case 12 : Return -kola.Sum(Function(r) z.vyska(r))
                              Case 13 : Return z.kategorie
                          End Select
                          Return 0
                      End Function
        Dim va As Double = Math.Round(hodnota(a), 6)
        Dim vb As Double = Math.Round(hodnota(b), 6)
        If va = vb Then Return 0
        Return If(va > vb, -1, 1)
    End Function

    Private Function prepocet(ByVal x As Double, ByVal vedouci As Double) As Double
        If vedouci <= 0 Then Return 0
        Return zaokrouhli(x / vedouci * 1000)
    End Function

    ''' <summary>Bonus points of the given position (1 = first item of bonuspoints), when ComboBox_pricitatpremie is yes.</summary>
    Private Function sbonusem(ByVal body As Double, ByVal misto As Integer) As String
        If ComboBox_pricitatpremie.SelectedIndex <> 1 Then Return body.ToString()
        Dim bonusy() As String = Split(bonuspoints, ";")
        If InStr(bonuspoints, ";") = 0 Then bonusy = Split(bonuspoints, ",")
        Dim b As Double = 0
        If misto <= bonusy.Length Then b = cislo(bonusy(misto - 1))
        Return body & " + " & b & " = " & zaokrouhli(body + b)
    End Function

    Private Sub vycisti(ByVal panel As Control)
        For Each c As Control In panel.Controls.Cast(Of Control).ToList()
            c.Dispose()
        Next
    End Sub

    ''' <summary>A grid cell; not placed on a page when kam is Nothing.</summary>
    Private Function bunka(ByVal kam As Control, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal sirka As Integer, ByVal barva As Color) As Label
        Dim l As New Label With {.AutoSize = False, .BorderStyle = BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleCenter, .Location = New Point(x, 2 + y * 34), .Size = New Size(sirka, 32), .Text = text, .BackColor = barva}
        If kam Is Nothing Then volnebunky.Add(l) Else kam.Controls.Add(l)
        Return l
    End Function

    Private Function bunkakola(ByVal kam As Control, ByVal z As vysledekzavodnika, ByVal r As Integer, ByVal x As Integer, ByVal y As Integer, ByVal barva As Color) As Label
        Return bunka(kam, z.body(r) & vbCrLf & z.text(r), x, y, 90, barva)
    End Function

    Private Sub zakladnivysledky(ByVal zz As List(Of vysledekzavodnika), ByVal k As Integer, ByVal poznamky As List(Of String))
        Dim radky As List(Of radek) = poradi(zz, k, poznamky)
        Dim predtim As List(Of radek) = If(k > 1, poradi(zz, k - 1, Nothing), Nothing)
        Dim vedouci As Double = If(radky.Count > 0, radky.Max(Function(q) q.celkem), 0)
        Dim n As Integer = radky.Count
        ReDim pozice(n - 1), sectvys(n - 1), sectvys_prep(n - 1), postuplabel(n - 1), pen(n - 1)
        ReDim arruz(pocetzaklkol + 1, n - 1)
        Panel_zakladni.SuspendLayout()
        vycisti(Panel_zakladni)
        Dim p As Panel = Panel_zakladni
        Dim x As Integer = 2
        bunka(p, loader.lng_poss, x, 0, 50, SystemColors.Control)
        bunka(p, loader.lng_compname, x + 52, 0, 160, SystemColors.Control)
        bunka(p, loader.lng_recoun, x + 214, 0, 70, SystemColors.Control)
        bunka(p, loader.lng_complete, x + 286, 0, 70, SystemColors.Control)
        bunka(p, loader.lng_progress, x + 358, 0, 50, SystemColors.Control)
        For r As Integer = 1 To pocetzaklkol
            bunka(p, r & ". " & loader.lng_round, x + 410 + (r - 1) * 92, 0, 90, SystemColors.Control)
        Next
        bunka(p, "pen", x + 410 + pocetzaklkol * 92, 0, 50, SystemColors.Control)
        For i As Integer = 0 To n - 1
            Dim rr As radek = radky(i)
            pozice(i) = bunka(p, CStr(rr.pozice), x, i + 1, 50, Color.White)
            arruz(0, i) = pozice(i)
            arruz(1, i) = bunka(p, rr.z.jmeno, x + 52, i + 1, 160, Color.White)
            Dim prep As Double = rr.celkem
            If ComboBox_prepocitavatna1000.SelectedIndex = 0 Then prep = prepocet(rr.celkem, vedouci)
            sectvys_prep(i) = bunka(p, CStr(prep), x + 214, i + 1, 70, Color.White)
            sectvys(i) = bunka(p, CStr(rr.celkem), x + 286, i + 1, 70, Color.White)
            Dim postup As String = "-"
            If predtim IsNot Nothing Then
                Dim d As Integer = predtim.First(Function(q) q.z Is rr.z).pozice - rr.pozice
                postup = If(d > 0, "+" & d, CStr(d))
            End If
            postuplabel(i) = bunka(p, postup, x + 358, i + 1, 50, Color.White)
            For r As Integer = 1 To pocetzaklkol
                arruz(1 + r, i) = bunkakola(p, rr.z, r, x + 410 + (r - 1) * 92, i + 1, rr.barva(r))
            Next
            pen(i) = bunka(p, CStr(rr.pen), x + 410 + pocetzaklkol * 92, i + 1, 50, Color.White)
        Next
        Panel_zakladni.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Overall standing. The first pocetstartovistfinale of the base standing over all rounds fly
    ''' the final (everyone in air combat); their final total is the sum of the final flights less
    ''' the dropped worst/best flight (when more flights than drops), ties kept in base order.
    ''' </summary>
    Private Function celkovevysledky(ByVal zz As List(Of vysledekzavodnika)) As List(Of radek)
        Dim zakl As List(Of radek) = poradi(zz, pocetzaklkol, Nothing)
        Dim n As Integer = zakl.Count
        Dim lety As Integer = Math.Max(0, pocetfinkol - 1)
        pocetstartovistfinale = 0
        If lety > 0 Then pocetstartovistfinale = Math.Min(volbastartovistfinale.SelectedIndex + 1, n)
        Dim finalistu As Integer = pocetstartovistfinale
        If lety > 0 And (isAIRCOMBAT_WW1() Or isAIRCOMBAT_WW2()) Then finalistu = n
        Dim nejhorsi As Integer = Math.Max(0, volbasmazatpoorvfin.SelectedIndex)
        Dim nejlepsi As Integer = Math.Max(0, volbasmazatgoodvfin.SelectedIndex)
        If nejhorsi + nejlepsi >= lety Then
            nejhorsi = 0
            nejlepsi = 0
        End If
        For i As Integer = 0 To finalistu - 1
            Dim rr As radek = zakl(i)
            Dim lt As List(Of Integer) = Enumerable.Range(1, lety).OrderBy(Function(j) rr.z.fbody(j)).ToList()
            For j As Integer = 1 To lety
                rr.fbarva(j) = Color.White
            Next
            For q As Integer = 0 To nejhorsi - 1
                rr.fbarva(lt(q)) = Color.PaleVioletRed
            Next
            For q As Integer = 0 To nejlepsi - 1
                rr.fbarva(lt(lety - 1 - q)) = Color.GreenYellow
            Next
            For j As Integer = 1 To lety
                If rr.fbarva(j) = Color.White Then rr.ftotal = rr.ftotal + rr.z.fbody(j)
                rr.fpen = rr.fpen + rr.z.fpenale(j)
            Next
            rr.ftotal = zaokrouhli(rr.ftotal)
        Next
        Dim celk As New List(Of radek)
        For i As Integer = 0 To finalistu - 1
            Dim q As Integer = celk.Count
            While q > 0 AndAlso zakl(i).ftotal > celk(q - 1).ftotal
                q = q - 1
            End While
            celk.Insert(q, zakl(i))
        Next
        celk.AddRange(zakl.Skip(finalistu))

        ReDim finalovapozice(n - 1), finalovasectvys(n - 1), finalovasectvys_prep(n - 1), penf(n - 1)
        ReDim superfinalovapozice(n - 1), prep_superfinale(n - 1), pensf(n - 1)
        ReDim finalovaarruz(pocetzaklkol + 1, n - 1), finalova_vysledektextbox(lety, n - 1)
        Dim vedouci As Double = If(n > 0, zakl(0).celkem, 0)
        Dim fvedouci As Double = If(finalistu > 0, celk(0).ftotal, 0)
        Dim celkove As Boolean = ComboBox_prepna1000celkove.SelectedIndex = 0
        Dim p As Panel = Panel_celkove
        p.SuspendLayout()
        vycisti(p)
        Dim x As Integer = 2
        bunka(p, loader.lng_poss, x, 0, 50, SystemColors.Control)
        If lety > 0 Then
            bunka(p, "F. " & loader.lng_recoun, x + 52, 0, 70, SystemColors.Control)
            bunka(p, "F. " & loader.lng_complete, x + 124, 0, 70, SystemColors.Control)
            For j As Integer = 1 To lety
                bunka(p, loader.lng_ffly & " " & j, x + 196 + (j - 1) * 92, 0, 90, SystemColors.Control)
            Next
            bunka(p, "pen", x + 196 + lety * 92, 0, 50, SystemColors.Control)
            x = x + 248 + lety * 92
        Else
            x = x + 52
        End If
        bunka(p, loader.lng_baseposs, x, 0, 50, SystemColors.Control)
        bunka(p, loader.lng_compname, x + 52, 0, 160, SystemColors.Control)
        bunka(p, loader.lng_recoun, x + 214, 0, 110, SystemColors.Control)
        bunka(p, loader.lng_complete, x + 326, 0, 70, SystemColors.Control)
        For r As Integer = 1 To pocetzaklkol
            bunka(p, r & ". " & loader.lng_round, x + 398 + (r - 1) * 92, 0, 90, SystemColors.Control)
        Next
        bunka(p, "pen", x + 398 + pocetzaklkol * 92, 0, 50, SystemColors.Control)
        For i As Integer = 0 To n - 1
            Dim rr As radek = celk(i)
            Dim mistofinale As Integer = i + 1
            If i > 0 AndAlso i < finalistu AndAlso rr.ftotal = celk(i - 1).ftotal AndAlso rr.pozice = celk(i - 1).pozice Then mistofinale = CInt(finalovaarruz(0, i - 1).Text)
            If i > finalistu AndAlso rr.pozice = celk(i - 1).pozice Then mistofinale = CInt(finalovaarruz(0, i - 1).Text)
            finalovaarruz(0, i) = bunka(p, CStr(mistofinale), 2, i + 1, 50, Color.White)
            Dim ve As Boolean = i < finalistu
            Dim kam As Control = If(ve, p, Nothing)
            superfinalovapozice(i) = bunka(Nothing, If(ve, CStr(mistofinale), ""), 0, 0, 50, Color.White)
            prep_superfinale(i) = bunka(kam, If(ve, CStr(If(celkove, prepocet(rr.ftotal, fvedouci), rr.ftotal)), ""), 54, i + 1, 70, Color.White)
            pensf(i) = bunka(kam, If(ve, CStr(rr.fpen), ""), 198 + lety * 92, i + 1, 50, Color.White)
            For j As Integer = 0 To lety
                Dim t As New TextBox With {.Multiline = True, .ReadOnly = True, .BorderStyle = BorderStyle.FixedSingle, .TextAlign = HorizontalAlignment.Center, .BackColor = Color.White, .Location = New Point(If(j = 0, 126, 198 + (j - 1) * 92), 2 + (i + 1) * 34), .Size = New Size(If(j = 0, 70, 90), 32)}
                If ve Then t.Text = If(j = 0, CStr(rr.ftotal), rr.z.fbody(j) & vbCrLf & rr.z.ftext(j))
                If ve And j > 0 Then t.BackColor = rr.fbarva(j)
                If ve Then p.Controls.Add(t) Else volnebunky.Add(t)
                finalova_vysledektextbox(j, i) = t
            Next
            finalovapozice(i) = bunka(p, CStr(rr.pozice), x, i + 1, 50, Color.White)
            finalovaarruz(1, i) = bunka(p, rr.z.jmeno, x + 52, i + 1, 160, Color.White)
            finalovasectvys_prep(i) = bunka(p, sbonusem(If(celkove, prepocet(rr.celkem, vedouci), rr.celkem), i + 1), x + 214, i + 1, 110, Color.White)
            finalovasectvys(i) = bunka(p, CStr(rr.celkem), x + 326, i + 1, 70, Color.White)
            For r As Integer = 1 To pocetzaklkol
                finalovaarruz(1 + r, i) = bunkakola(p, rr.z, r, x + 398 + (r - 1) * 92, i + 1, rr.barva(r))
            Next
            penf(i) = bunka(p, CStr(rr.pen), x + 398 + pocetzaklkol * 92, i + 1, 50, Color.White)
        Next
        p.ResumeLayout()
        Return celk
    End Function

    ''' <summary>
    ''' The age categories in overall order; the last column is the total recounted so the
    ''' category's best has 1000 (when ComboBox_prepna1000celkove says so), with the bonus of the
    ''' position in the category.
    ''' </summary>
    Private Sub vekovekategorie(ByVal celk As List(Of radek))
        jensenioriarr = vekovakategorie(celk, {0}, "")
        jenjunioriarr = vekovakategorie(celk, {1}, "")
        jenzaciarr = vekovakategorie(celk, {2}, "")
        jenjunioriazaciarr = vekovakategorie(celk, {1, 2}, loader.lng_junshrt)
        pocetsenioru = jensenioriarr.GetLength(1) + 1
        pocetjunioru = jenjunioriarr.GetLength(1)
        pocetzaku = jenzaciarr.GetLength(1)
    End Sub

    Private Function vekovakategorie(ByVal celk As List(Of radek), ByVal kategorie() As Integer, ByVal pripona As String) As Label(,)
        Dim radky As List(Of radek) = celk.Where(Function(q) kategorie.Contains(q.z.kategorie)).ToList()
        Dim mrizka(pocetzaklkol + 3, radky.Count - 1) As Label
        Dim vedouci As Double = If(radky.Count > 0, radky.Max(Function(q) q.celkem), 0)
        For i As Integer = 0 To radky.Count - 1
            Dim rr As radek = radky(i)
            mrizka(0, i) = bunka(Nothing, CStr(i + 1), 0, 0, 50, Color.White)
            mrizka(1, i) = bunka(Nothing, rr.z.jmeno & pripona, 0, 0, 160, Color.White)
            For r As Integer = 1 To pocetzaklkol
                mrizka(1 + r, i) = bunkakola(Nothing, rr.z, r, 0, 0, rr.barva(r))
            Next
            mrizka(pocetzaklkol + 2, i) = bunka(Nothing, CStr(rr.celkem), 0, 0, 70, Color.White)
            Dim prep As Double = rr.celkem
            If ComboBox_prepna1000celkove.SelectedIndex = 0 Then prep = prepocet(rr.celkem, vedouci)
            mrizka(pocetzaklkol + 3, i) = bunka(Nothing, sbonusem(prep, i + 1), 0, 0, 110, Color.White)
        Next
        Return mrizka
    End Function

    ''' <summary>Shows the age category chosen in ComboBox_vekovakategorie in Panel13 (the controls tiskovy_formular_9 reads by name).</summary>
    Private Sub vekovakategorie_zobraz()
        Dim mrizka As Label(,) = {jensenioriarr, jenjunioriarr, jenzaciarr}(ComboBox_vekovakategorie.SelectedIndex)
        lbl_selectedagecat.Text = CStr(ComboBox_vekovakategorie.SelectedItem)
        Panel13.SuspendLayout()
        vycisti(Panel13)
        Dim p As Panel = Panel13
        bunka(p, loader.lng_poss, 2, 0, 50, SystemColors.Control)
        bunka(p, loader.lng_compname, 54, 0, 160, SystemColors.Control)
        bunka(p, loader.lng_recoun, 216, 0, 110, SystemColors.Control)
        bunka(p, loader.lng_complete, 328, 0, 70, SystemColors.Control)
        For r As Integer = 1 To pocetzaklkol
            bunka(p, r & ". " & loader.lng_round, 400 + (r - 1) * 92, 0, 90, SystemColors.Control)
        Next
        celkemvevybraneagecat = mrizka.GetLength(1) - 1
        For i As Integer = 0 To celkemvevybraneagecat
            bunka(p, mrizka(0, i).Text, 2, i + 1, 50, Color.White).Name = "age_finalovapozice_" & i
            bunka(p, mrizka(1, i).Text, 54, i + 1, 160, Color.White).Name = "age_finalovaarruz_1_" & i
            bunka(p, mrizka(pocetzaklkol + 3, i).Text, 216, i + 1, 110, Color.White).Name = "age_finalovasectvys_prep_" & i
            bunka(p, mrizka(pocetzaklkol + 2, i).Text, 328, i + 1, 70, Color.White).Name = "age_finalovasectvys_" & i
            For r As Integer = 1 To pocetzaklkol
                bunka(p, mrizka(1 + r, i).Text, 400 + (r - 1) * 92, i + 1, 90, mrizka(1 + r, i).BackColor).Name = "age_finalovaarruz_" & (1 + r) & "_" & i
            Next
        Next
        Panel13.ResumeLayout()
    End Sub

End Class
