Imports welderio.My

''' <summary>The contest window core: open a contest, its settings, round tasks, clearing results.</summary>
Public Class CoreTests

    ''' <summary>
    ''' Contest files are written to this folder. Otevri then finds them in the loader's list, so
    ''' these tests depend on the loader listing this same folder.
    ''' </summary>
    Private Shared ReadOnly souteze As String = Path.Combine(Slozka, "..", "souteze")

    ''' <summary>A contest file with two competitors, results and stored settings.</summary>
    Private Shared Function Soutez(ByVal jmeno As String, Optional ByVal data As String = Nothing) As String
        ' Writes <name>.xml with a settings block, then the same two competitors every time. The
        ' block is either the default or the given data, which replaces it entirely. The
        ' description "Test <name>" makes the loader entry read, for example, "ct_open - Test
        ' ct_open", and Otevri matches that by its "<name> - " prefix.
        Directory.CreateDirectory(souteze)
        Dim soubor As String = Path.Combine(souteze, jmeno & ".xml")
        ' The default settings are 4 rounds, 2 finals and 5 start places. fxjpod is written with a
        ' decimal comma, and the opening test expects it back as 1.5.
        If data Is Nothing Then data = "<typ>F5J</typ><kola>4</kola><finale>2</finale><startovist>5</startovist><variabilnikonce>True</variabilnikonce>" &
            "<fxjpod>1,5</fxjpod><RSEadress>http://127.0.0.1/rse</RSEadress><basemaxmin>12</basemaxmin><letovaulohakola_1>Čas</letovaulohakola_1>"
        ' Jan (id 3) has a club and three results. Petr (id 8) has a frequency, a channel and two
        ' opravny results. So the clearing test starts from competitors with different sets of
        ' result elements.
        File.WriteAllText(soubor, "<?xml version=""1.0"" encoding=""utf-8""?><sorgdata><data><desc>Test " & jmeno & "</desc>" & data & "</data>" &
            "<uzivatel id=""3""><id>3</id><jmeno>Jan Novák</jmeno><klub>Praha</klub><kategorie>1</kategorie><vysledek_z1>5/0/100/</vysledek_z1><vysledek_pz2>50</vysledek_pz2><vysledek_f1>1/2/3/</vysledek_f1></uzivatel>" &
            "<uzivatel id=""8""><id>8</id><jmeno>Petr Svoboda</jmeno><frekvence>35 MHz</frekvence><kanal>61</kanal><vysledek_z3_opravny>4/4/4/</vysledek_z3_opravny><vysledek_pf3_opravny>20</vysledek_pf3_opravny></uzivatel></sorgdata>")
        Return soubor
    End Function

    ''' <summary>Selects the contest in the loader and presses its open button, as a user would.</summary>
    Private Shared Function Otevri(ByVal jmeno As String) As core
        ' These are the default form instances, so the returned core is the same object the
        ' loader's button acted on. The loader is shown and its list reloaded first, so a file
        ' written just before is listed.
        Dim l = MyProject.Forms.loader
        l.Show()
        l.nacti_souteze()
        ' First throws if no entry starts with "<name> - ", so the test fails at once rather than
        ' opening some other contest.
        l.lstFiles.SelectedItem = l.lstFiles.Items.Cast(Of String).First(Function(s) s.StartsWith(jmeno & " - "))
        l.btnotevrit.PerformClick()
        Return MyProject.Forms.core
    End Function

    ''' <summary>
    ''' Reads the file from disk afresh, so asserts check what was saved rather than the form's
    ''' in-memory document. A path that matches nothing makes SelectSingleNode return Nothing, and
    ''' the InnerText call then throws.
    ''' </summary>
    Private Shared Function Prvek(ByVal soubor As String, ByVal cesta As String) As String
        Dim x As New XmlDocument
        x.Load(soubor)
        Return x.SelectSingleNode(cesta).InnerText
    End Function

    <Fact>
    Public Sub Open_contest_from_loader_shows_competitors_and_settings_and_closing_shows_loader()
        Dim soubor As String = Soutez("ct_open")
        ' The Finally deletes the contest file even when an assertion fails.
        Try
            UI.Run(Sub()
                       Dim c = Otevri("ct_open")
                       Assert.True(c.Visible)
                       Assert.False(MyProject.Forms.loader.Visible)
                       Assert.True(c.nastartovano)
                       ' Competitors appear in file order, and uzivatel(0) is Jan, the first one
                       ' in the file.
                       Assert.Equal(New String() {"Jan Novák", "Petr Svoboda"}, c.ListBox1_seznamzavodniku.Items.Cast(Of String).ToArray())
                       Assert.Equal("Praha", c.uzivatel(c.najdi_uzivatele_dle_listboxjmena("Jan Novák")).klub)
                       Assert.Equal(1, c.uzivatel(0).kategorie)
                       Assert.Equal("F5J", c.volbakategorie.SelectedItem)
                       ' Stored numbers become the selected indexes: kola 4 selects index 4,
                       ' finale 2 selects index 2 and startovist 5 selects index 5.
                       Assert.Equal(4, c.volbakol.SelectedIndex)
                       Assert.Equal(2, c.volbafinale.SelectedIndex)
                       Assert.Equal(5, c.volbastartovistzakl.SelectedIndex)
                       Assert.True(c.variabilnikonce.Checked)
                       Assert.Equal(1.5D, c.fxj_pod.Value)
                       Assert.Equal("http://127.0.0.1/rse", c.rseadress.Text)
                       Assert.Equal(12D, c.basemaxmin)
                       Assert.Equal("Čas", c.nazvyletovychuloh(1))
                       ' The loader was hidden while the contest was open, and closing the contest
                       ' window must bring it back.
                       c.Close()
                       Assert.True(MyProject.Forms.loader.Visible)
                   End Sub)
        Finally
            File.Delete(soubor)
        End Try
    End Sub

    <Fact>
    Public Sub Settings_and_contest_header_fields_saved_are_in_the_file_and_show_after_reopening()
        Dim soubor As String = Soutez("ct_save")
        Try
            UI.Run(Sub()
                       Dim c = Otevri("ct_save")
                       ' The header fields are on TabPage3 and the settings on TabPage2, and each
                       ' tab is selected before its controls are changed.
                       c.TabControl1.SelectedTab = c.TabPage3
                       c.TextBox25.Text = "Letiště Medlánky"
                       c.TextBox27.Text = "15.6.2024"
                       c.TextBox22.Text = "Ing. Pavel Říha"
                       c.TabControl1.SelectedTab = c.TabPage2
                       c.volbakol.SelectedIndex = 7
                       c.rseadress.Text = "http://127.0.0.1/jinde"
                       ' Only the settings save button is pressed, yet the header fields are also
                       ' expected after reopening. Index 7 is stored as the text "7".
                       c.btn_ulozitnastaveni.PerformClick()
                       Assert.Equal("7", Prvek(soubor, "sorgdata/data/kola"))
                       Assert.Equal("http://127.0.0.1/jinde", Prvek(soubor, "sorgdata/data/RSEadress"))
                       c.Close()
                       c = Otevri("ct_save")
                       Assert.Equal(7, c.volbakol.SelectedIndex)
                       Assert.Equal("http://127.0.0.1/jinde", c.rseadress.Text)
                       ' TextBox23, 24 and 26 were never set and must come back empty.
                       Assert.Equal({"Ing. Pavel Říha", "", "", "Letiště Medlánky", "", "15.6.2024"}, {c.TextBox22.Text, c.TextBox23.Text, c.TextBox24.Text, c.TextBox25.Text, c.TextBox26.Text, c.TextBox27.Text})
                       c.Close()
                   End Sub)
        Finally
            File.Delete(soubor)
        End Try
    End Sub

    <Fact>
    Public Sub Round_tasks_show_the_stored_texts_and_edited_ones_are_saved_in_the_file()
        Dim soubor As String = Soutez("ct_tasks")
        Try
            UI.Run(Sub()
                       Dim c = Otevri("ct_tasks")
                       c.TabControl1.SelectedTab = c.TabPage2
                       ' The task editor is a default instance, so MyProject.Forms.editaceletulohy
                       ' is the window the button opened. Its TextBox1 shows round 1's stored
                       ' task.
                       c.btn_letoveulohy.PerformClick()
                       Dim ulohy = MyProject.Forms.editaceletulohy
                       Assert.Equal("Čas", ulohy.TextBox1.Text)
                       ulohy.TextBox3.Text = "Přesnost"
                       ' After saving, round 3 holds the new text and round 1's untouched text is
                       ' still in the file, so saving one field keeps the others.
                       ulohy.Button1.PerformClick()
                       Assert.Equal("Čas", Prvek(soubor, "sorgdata/data/letovaulohakola_1"))
                       Assert.Equal("Přesnost", Prvek(soubor, "sorgdata/data/letovaulohakola_3"))
                       c.Close()
                   End Sub)
        Finally
            File.Delete(soubor)
        End Try
    End Sub

    <Fact>
    Public Sub A_contest_switched_to_F3K_opens_again_with_an_F3K_task_for_each_round()
        Dim soubor As String = Soutez("ct_f3k")
        Try
            UI.Run(Sub()
                       Dim c = Otevri("ct_f3k")
                       c.TabControl1.SelectedTab = c.TabPage2
                       c.volbakategorie.SelectedItem = "F3K"
                       c.btn_ulozitnastaveni.PerformClick()
                       c.Close()
                       c = Otevri("ct_f3k")
                       Assert.Equal("F3K", c.volbakategorie.SelectedItem)
                       c.TabControl1.SelectedTab = c.TabPage2
                       c.btn_letoveulohy.PerformClick()
                       Dim ulohy = MyProject.Forms.editaceletulohy
                       ' After the switch, the first and the tenth round's ComboBox both show
                       ' f3ktasknames(1). This includes round 1, whose stored text was "Čas".
                       Assert.Equal(c.f3ktasknames(1), ulohy.ComboBox1.SelectedItem)
                       Assert.Equal(c.f3ktasknames(1), ulohy.ComboBox10.SelectedItem)
                       ulohy.Close()
                       c.Close()
                   End Sub)
        Finally
            File.Delete(soubor)
        End Try
    End Sub

    <Fact>
    Public Sub Clearing_all_results_resets_every_result_element_of_every_competitor()
        Dim soubor As String = Soutez("ct_clear")
        Try
            UI.Run(Sub()
                       Dim c = Otevri("ct_clear")
                       ' The clear button is pressed with DialogResult.Yes given as the answer to
                       ' its question.
                       UI.Odpovidej(DialogResult.Yes, Sub() c.btn_smazatvysledky.PerformClick())
                       Dim x As New XmlDocument
                       x.Load(soubor)
                       For Each z As XmlNode In x.SelectNodes("/sorgdata/uzivatel")
                           Dim vysledky = z.ChildNodes.Cast(Of XmlNode).Where(Function(n) n.Name.StartsWith("vysledek_")).ToList()
                           ' Each competitor must have 52 result elements, though the file gave
                           ' Jan three and Petr two, so clearing creates the rest. Names starting
                           ' with vysledek_p get "0" and all others get "///". For example,
                           ' vysledek_pz2 50 becomes "0" and vysledek_z3_opravny "4/4/4/" becomes
                           ' "///".
                           Assert.Equal(52, vysledky.Count)
                           For Each n As XmlNode In vysledky
                               Assert.Equal(If(n.Name.StartsWith("vysledek_p"), "0", "///"), n.InnerText)
                           Next
                       Next
                       ' The in-memory competitor is reset as well as the file.
                       Assert.Equal("///", c.uzivatel(0).vysledek_Z1)
                       c.Close()
                   End Sub)
        Finally
            File.Delete(soubor)
        End Try
    End Sub

    <Fact>
    Public Sub SavedoXML_creates_a_missing_competitor_or_element_and_writes_the_file_only_when_asked()
        Dim soubor As String = Path.Combine(souteze, "ct_savedo.xml")
        ' The file is deleted first, so the File.Exists check proves the False calls wrote
        ' nothing. File.Delete does not throw when the file is absent.
        File.Delete(soubor)
        UI.Run(Sub()
                   ' This core is bare, never shown and not opened through the loader, so the
                   ' document and its file name are set by hand.
                   Dim c As New core
                   c.actual_contest_xml.LoadXml("<sorgdata><uzivatel id=""5""><id>5</id><jmeno>A</jmeno></uzivatel></sorgdata>")
                   c.contest_xml_name = soubor
                   ' Competitor 5 exists but lacks vysledek_z1, so the element is created. No
                   ' competitor has id 9, so the next call must add a uzivatel with id attribute
                   ' 9.
                   c.savedoXML(5, "vysledek_z1", "///", False)
                   c.savedoXML(9, "vysledek_pz1", "0", False)
                   Assert.False(File.Exists(soubor))
                   Assert.Equal("///", c.actual_contest_xml.SelectSingleNode("sorgdata/uzivatel[id='5']/vysledek_z1").InnerText)
                   Assert.Equal("9", c.actual_contest_xml.SelectSingleNode("sorgdata/uzivatel[id='9']/@id").Value)
                   ' True writes the whole document. So the earlier unsaved vysledek_pz1 of
                   ' competitor 9 reaches the file too, as checked after UI.Run.
                   c.savedoXML(5, "jmeno", "B", True)
                   c.Dispose()
               End Sub)
        Try
            Assert.Equal("B", Prvek(soubor, "sorgdata/uzivatel[id='5']/jmeno"))
            Assert.Equal("0", Prvek(soubor, "sorgdata/uzivatel[id='9']/vysledek_pz1"))
        Finally
            File.Delete(soubor)
        End Try
    End Sub

    <Fact>
    Public Sub Missing_or_empty_settings_take_the_category_defaults_and_competitors_the_reader_defaults()
        ' F3J has kola present but empty, startovist set, and finale and basemaxmin absent. The
        ' competitors are the ones Soutez always writes.
        Dim soubor As String = Soutez("ct_defaults", "<typ>F3J</typ><kola></kola><startovist>2</startovist>")
        Dim ini As String = Path.Combine(Slozka, "default_data.ini")
        Try
            UI.Run(Sub()
                       Dim c = Otevri("ct_defaults")
                       ' Expected values come from the F3J section of default_data.ini. If a key
                       ' were absent there, CInt("?") would throw and fail the test.
                       Assert.Equal(CInt(INIAccess.INIRead(ini, "F3J", "kola", "?")), c.volbakol.SelectedIndex)
                       Assert.Equal(CInt(INIAccess.INIRead(ini, "F3J", "finale", "?")), c.volbafinale.SelectedIndex)
                       Assert.Equal(CDec(INIAccess.INIRead(ini, "F3J", "basemaxmin", "?")), c.basemaxmin)
                       ' The stored startovist 2 wins over the default.
                       Assert.Equal(2, c.volbastartovistzakl.SelectedIndex)
                       Assert.Equal("False", c.zamceno1)
                       Dim jan = c.uzivatel(0), petr = c.uzivatel(1)
                       ' Jan has no frequency, channel, pz1 or z2 result, so all of these come
                       ' from the reader's defaults.
                       Assert.Equal("2,4 GHz", jan.frekvence)
                       Assert.Equal("00", jan.kanal2)
                       Assert.Equal("0", jan.vysledek_PZ1)
                       Assert.Equal("///", jan.vysledek_Z2)
                       Assert.Equal("0", jan.veskupine)
                       ' Petr's kanal2 is 61, the value of his kanal element, while his absent
                       ' kanalps defaults to "0".
                       Assert.Equal("61", petr.kanal2)
                       Assert.Equal("0", petr.kanalps)
                       c.Close()
                   End Sub)
        Finally
            File.Delete(soubor)
        End Try
    End Sub

End Class
