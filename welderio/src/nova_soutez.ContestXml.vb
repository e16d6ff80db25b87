Partial Public Class nova_soutez
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The register document savedoXML writes into. It is Nothing between batches, so every batch
    ''' starts from the file on disk and ends with the call that passes ulozit True.
    ''' </summary>
    Private registr_xml As Xml.XmlDocument

    ''' <summary>
    ''' The category defaults a new contest gets from default_data.ini: the keys save_nastaveni
    ''' writes to sorgdata/data, with the fallbacks categoryeditor reads them with.
    ''' </summary>
    Private Shared ReadOnly vychozi_nastaveni As String(,) = {
        {"kola", "1"}, {"startovistfinale", "1"}, {"startovist", "1"}, {"styllosovani", "1"},
        {"prvniposledni", "1"}, {"skupinovevztahy", "1"}, {"zakl_spatne_smazat", "1"}, {"zakl_dobre_smazat", "1"},
        {"finale", "1"}, {"fin_spatne_smazat", "1"}, {"fin_dobre_smazat", "1"}, {"obed_pokole", "0"},
        {"obed_minut", "0"}, {"pricitatpremie", "0"}, {"zaokrouhlovatna", "2"}, {"prepocitavatna1000", "0"},
        {"prepocitavatna1000celkove", "0"}, {"shodabodu1", "0"}, {"shodabodu2", "0"}, {"usefxj", "False"},
        {"mp3_1", "0"}, {"mp3_2", "0"}, {"mp3_3", "0"}, {"mp3_4", "0"},
        {"last10basem", "0"}, {"last10bases", "0"}, {"last10finm", "0"}, {"last10fins", "0"},
        {"bonuspoints", ""}, {"cas", "1"}, {"pauza", "1"}, {"pauzamezikolama", "0"},
        {"hod", "1"}, {"min", "1"}, {"usemp3", "0"}, {"aut-save", "True"},
        {"lic-check", "True"}, {"reversetime", "True"}, {"faif5jzero", "False"}, {"fxjvypinaci", "150"},
        {"fxjnad", "3"}, {"fxjpod", "0,5"}, {"fxjstyl", "0"}, {"basemaxmin", "30"},
        {"basemaxsec", "0"}, {"finmaxmin", "30"}, {"finmaxsec", "0"}}

    ''' <summary>
    ''' Sets the child Vetev of a level2 node under level1 to Hodnota, as
    ''' savovaci_form_nastaveni.save_xml_actualcontest does: id Nothing takes the first level2 node,
    ''' any other id the one whose id child holds it. A missing node is made as
    ''' &lt;level2 id='N'&gt;&lt;id&gt;N&lt;/id&gt;…, a missing child is appended. Nothing is saved here.
    ''' </summary>
    Private Sub zapis_do_xml(ByVal doc As Xml.XmlDocument, ByVal level1 As String, ByVal level2 As String, ByVal id As Object, ByVal Vetev As String, ByVal Hodnota As String)
        Dim cesta As String = level1 & "/" & level2
        If id IsNot Nothing Then cesta &= String.Format("[id = '{0}']", id)
        Dim rodic As Xml.XmlNode = doc.SelectSingleNode(cesta)
        If rodic Is Nothing Then
            Dim novy As Xml.XmlElement = doc.CreateElement(level2)
            If id IsNot Nothing Then
                novy.SetAttribute("id", CStr(id))
                novy.AppendChild(doc.CreateElement("id")).InnerText = CStr(id)
            End If
            rodic = doc.SelectSingleNode(level1).AppendChild(novy)
        End If
        Dim uzel As Xml.XmlNode = rodic.SelectSingleNode(Vetev)
        If uzel Is Nothing Then uzel = rodic.AppendChild(doc.CreateElement(Vetev))
        uzel.InnerText = Hodnota
    End Sub

    ''' <summary>
    ''' One field of the pilot with that id in the register file startuppath\aktivnixml (the
    ''' pilot is made when missing); the file is written when ulozit is True.
    ''' </summary>
    Public Sub savedoXML(ByVal id As Single, ByVal Vetev As String, ByVal Hodnota As String, ByVal ulozit As Boolean)
        Dim soubor As String = loader.startuppath & loader.fileseparator & aktivnixml
        If registr_xml Is Nothing Then
            registr_xml = New Xml.XmlDocument
            registr_xml.Load(soubor)
        End If
        zapis_do_xml(registr_xml, "sorgdata", "uzivatel", id, Vetev, Hodnota)
        If ulozit Then
            registr_xml.Save(soubor)
            registr_xml = Nothing
        End If
    End Sub

    ''' <summary>
    ''' One field of a pilot in the national list sorgXML (loaded from sorgxml_users_file); the
    ''' file is written when ulozit is True.
    ''' </summary>
    Public Sub savedoSORGNOVE_XML(ByVal id As Single, ByVal Vetev As String, ByVal Hodnota As String, Optional ByVal ulozit As Boolean = False)
        zapis_do_xml(sorgXML, "sorgdata", "uzivatel", id, Vetev, Hodnota)
        If ulozit Then sorgXML.Save(sorgxml_users_file)
    End Sub

    Private Function soubor_souteze(ByVal identifikator As String) As String
        Return loader.txtDir.Text & loader.fileseparator & identifikator & "_soutez.xml"
    End Function

    ''' <summary>
    ''' One field in the contest file txtDir\identifikator_soutez.xml, loaded and saved on every
    ''' call. id 8888 means no id filter (the first level2 node).
    ''' </summary>
    Public Sub save_xml_custom(ByVal identifikator As String, ByVal level1 As String, ByVal level2 As String, ByVal id As Single, ByVal Vetev As String, ByVal Hodnota As String)
        Dim doc As New Xml.XmlDocument
        doc.Load(soubor_souteze(identifikator))
        zapis_do_xml(doc, level1, level2, If(id = 8888, Nothing, CObj(id)), Vetev, Hodnota)
        doc.Save(soubor_souteze(identifikator))
    End Sub

    ''' <summary>Removes every level1/level2 node from the contest file txtDir\identifikator_soutez.xml.</summary>
    Public Sub delete_xml_custom(ByVal identifikator As String, ByVal level1 As String, ByVal level2 As String)
        Dim doc As New Xml.XmlDocument
        doc.Load(soubor_souteze(identifikator))
        For Each uzel As Xml.XmlNode In doc.SelectNodes(level1 & "/" & level2)
            uzel.ParentNode.RemoveChild(uzel)
        Next
        doc.Save(soubor_souteze(identifikator))
    End Sub

    ''' <summary>
    ''' Appends pilot z to doc's root as &lt;uzivatel id='N'&gt; with his register fields, not paid
    ''' and in no team.
    ''' </summary>
    Private Sub zapis_uzivatele(ByVal doc As Xml.XmlDocument, ByVal z As core.zavodnik)
        Dim pole As String(,) = {{"id", z.id}, {"jmeno", z.jmeno}, {"klub", z.klub}, {"stat", z.stat},
            {"licencenat", z.licencenat}, {"licencefai", z.licencefai}, {"faiid", z.faiid},
            {"frekvence", z.frekvence}, {"kanal", z.kanal}, {"kanal2", z.kanal2}, {"kanalps", z.kanalps},
            {"kategorie", z.kategorie}, {"model", z.jmenomodelu}, {"motor", z.motor}, {"vaha", z.vaha},
            {"rozpeti", z.rozpeti}, {"baterie", z.baterie}, {"email", z.email},
            {"zaplaceno", "False"}, {"veskupine", "0"}}
        Dim u As Xml.XmlElement = doc.CreateElement("uzivatel")
        u.SetAttribute("id", z.id)
        For k As Integer = 0 To pole.GetUpperBound(0)
            prvek(u, pole(k, 0), pole(k, 1))
        Next
        doc.DocumentElement.AppendChild(u)
    End Sub

    ''' <summary>Appends the child element nazev to rodic, with hodnota as its text unless that is empty.</summary>
    Private Sub prvek(ByVal rodic As Xml.XmlNode, ByVal nazev As String, ByVal hodnota As String)
        Dim e As Xml.XmlNode = rodic.AppendChild(rodic.OwnerDocument.CreateElement(nazev))
        If hodnota <> "" Then e.InnerText = hodnota
    End Sub

    ''' <summary>
    ''' Lists the register pilot of that name as an entry and keeps his data in a free aktuzivatel
    ''' slot (id 0), because switching registers reloads databaze_uzivatel.
    ''' </summary>
    Private Sub pridej_do_seznamu(ByVal jmeno As String)
        For i As Integer = 0 To databaze_uzivatel.Count - 1
            If databaze_uzivatel(i).id > 0 AndAlso databaze_uzivatel(i).jmeno = jmeno Then
                For j As Integer = 0 To aktuzivatel.Count - 1
                    If aktuzivatel(j).id = 0 Then
                        aktuzivatel(j) = databaze_uzivatel(i)
                        Exit For
                    End If
                Next
                ListBox_Seznam_zavodniku.Items.Add(jmeno)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Moves the selected register pilot into the entry list.</summary>
    Private Sub posun_doleva()
        If ListBox1_databaze.SelectedIndex = -1 Then Exit Sub
        pridej_do_seznamu(ListBox1_databaze.SelectedItem)
        vyselektovat_pouzite()
    End Sub

    ''' <summary>
    ''' Include mode: adds the selected register pilot to the running contest's file as a new
    ''' competitor (his register id, which the shared counter keeps unique), then lists the
    ''' contest's pilots again.
    ''' </summary>
    Private Sub includni_do_souteze()
        If ListBox1_databaze.SelectedIndex = -1 Then Exit Sub
        Dim soubor As String = loader.loader_loaddir & loader.fileseparator & loader.loader_soutezname & ".xml"
        Dim soutez As New Xml.XmlDocument
        soutez.Load(soubor)
        For i As Integer = 0 To databaze_uzivatel.Count - 1
            If databaze_uzivatel(i).id > 0 AndAlso databaze_uzivatel(i).jmeno = ListBox1_databaze.SelectedItem Then
                zapis_uzivatele(soutez, databaze_uzivatel(i))
                Exit For
            End If
        Next
        soutez.Save(soubor)
        nacti_z_xml_aktuzivatele_souteze()
        vyselektovat_pouzite()
    End Sub

    ''' <summary>The csv window reads the file and shows its rows in its grid.</summary>
    Sub ReadCSVFileToArray(ByVal kam As String, ByVal fileinput As String)
        If Not System.IO.File.Exists(fileinput) Then Exit Sub
        csv.Show()
        csv.ReadCSVFileToArray(kam, fileinput)
    End Sub

    ''' <summary>
    ''' Writes a new contest txtDir\identifikator_soutez.xml: sorgdata/data with the description,
    ''' identifier, category, the category's defaults and the draw counters at 0, and one uzivatel
    ''' per entry. Then, as Button15 does, lists the contests in the loader and closes.
    ''' </summary>
    Private Sub vytvor_soutez(ByVal popis As String, ByVal kategorie As String)
        If popis = loader.lng_desc Or popis = "" Then
            MsgBox(loader.lng_filldecs)
            Exit Sub
        End If
        txtidentifikator.Text = RemoveDiacriticMarks(popis)
        Dim ini As String = loader.startuppath & loader.fileseparator & "default_data.ini"
        novaXML = New Xml.XmlDocument
        novaXML.LoadXml("<?xml version='1.0' encoding='utf-8' ?><sorgdata><data /></sorgdata>")
        Dim data As Xml.XmlNode = novaXML.SelectSingleNode("sorgdata/data")
        prvek(data, "desc", popis)
        prvek(data, "identifikator", txtidentifikator.Text)
        prvek(data, "typ", kategorie)
        For k As Integer = 0 To vychozi_nastaveni.GetUpperBound(0)
            prvek(data, vychozi_nastaveni(k, 0), INIAccess.INIRead(ini, kategorie, vychozi_nastaveni(k, 0), vychozi_nastaveni(k, 1)))
        Next
        For Each pocitadlo As String In {"celkemvytvorenokol", "celkemvytvorenoskupin", "celkemvytvorenostartovist"}
            prvek(data, pocitadlo, "0")
        Next
        ' The round tasks window reads a task for each round; an F3K round stores a task position.
        For i As Integer = 1 To 10
            prvek(data, "letovaulohakola_" & i, If(INIAccess.INIRead(ini, kategorie, "usef3k", "False") = "True", "0", ""))
        Next
        For i As Integer = 0 To aktuzivatel.Count - 1
            If aktuzivatel(i).id > 0 Then zapis_uzivatele(novaXML, aktuzivatel(i))
        Next
        novaxml_users_file = soubor_souteze(txtidentifikator.Text)
        ' Like Button15's File.Copy, an identifier already in use is not overwritten (this throws).
        Using soubor As New System.IO.FileStream(novaxml_users_file, System.IO.FileMode.CreateNew)
            novaXML.Save(soubor)
        End Using
        loader.nacti_souteze()
        loader.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Under Mono the page left after Load removes the selected TabPage1 (modes seznam and include)
    ''' stays hidden and the window shows empty; the selected page is shown here.
    ''' </summary>
    Private Sub nova_soutez_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TabControl1.SelectedTab.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        vytvor_soutez(txtpopis.Text, volbakategorie.SelectedItem)
    End Sub

    Private Sub Button16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button16.Click
        vytvor_soutez(txtintpopis.Text, volbakatint.SelectedItem)
    End Sub

    ''' <summary>The selected entry goes back to the register list.</summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ListBox_Seznam_zavodniku.SelectedIndex = -1 Then Exit Sub
        Dim jmeno As String = ListBox_Seznam_zavodniku.SelectedItem
        For j As Integer = 0 To aktuzivatel.Count - 1
            If aktuzivatel(j).id > 0 AndAlso aktuzivatel(j).jmeno = jmeno Then
                aktuzivatel(j).id = 0
                Exit For
            End If
        Next
        ListBox_Seznam_zavodniku.Items.RemoveAt(ListBox_Seznam_zavodniku.SelectedIndex)
        nacti_z_xml_uzivatele(0)
    End Sub

    ''' <summary>All entries go back to the register list.</summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        For j As Integer = 0 To aktuzivatel.Count - 1
            aktuzivatel(j).id = 0
        Next
        ListBox_Seznam_zavodniku.Items.Clear()
        nacti_z_xml_uzivatele(0)
    End Sub

    ''' <summary>Every pilot of the register list becomes an entry.</summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        For Each jmeno As String In ListBox1_databaze.Items.Cast(Of String).ToList()
            pridej_do_seznamu(jmeno)
        Next
        vyselektovat_pouzite()
    End Sub

    Private Sub ListBox_Seznam_zavodniku_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_Seznam_zavodniku.DoubleClick
        ' In include mode the entries are the contest's competitors and stay.
        If loader.Label3.Text <> "include" Then Button3_Click(sender, e)
    End Sub

    ''' <summary>Shows the selected entry's data in the detail boxes, as the register list does.</summary>
    Private Sub ListBox_Seznam_zavodniku_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_Seznam_zavodniku.SelectedIndexChanged
        For i As Integer = 0 To aktuzivatel.Count - 1
            If aktuzivatel(i).id > 0 AndAlso aktuzivatel(i).jmeno = ListBox_Seznam_zavodniku.SelectedItem Then
                TextBox1_database_jmeno.Text = aktuzivatel(i).jmeno
                TextBox1_database_klub.Text = aktuzivatel(i).klub
                TextBox1_database_stat.Text = aktuzivatel(i).stat
                TextBox1_database_licence.Text = aktuzivatel(i).licencenat
                ComboBox1__database_modul.SelectedItem = aktuzivatel(i).frekvence
                ComboBox_database_kanal.SelectedItem = aktuzivatel(i).kanal
                ComboBox_database_kanal2.SelectedItem = aktuzivatel(i).kanal2
                ComboBox_database_kanal_ps1.SelectedIndex = If(aktuzivatel(i).kanalps = "0", 0, 1)
                ComboBox2_database_kategorie.SelectedIndex = aktuzivatel(i).kategorie
                TextBox1_database_model.Text = aktuzivatel(i).jmenomodelu
                TextBox1_database_motor.Text = aktuzivatel(i).motor
                TextBox1_database_vaha.Text = aktuzivatel(i).vaha
                TextBox1_database_rozpeti.Text = aktuzivatel(i).rozpeti
                TextBox1_database_baterie.Text = aktuzivatel(i).baterie
                TextBox1_database_ID.Text = aktuzivatel(i).id
                TextBox1_database_email.Text = aktuzivatel(i).email
                Exit For
            End If
        Next
    End Sub

End Class
