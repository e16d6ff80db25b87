Imports welderio.My

''' <summary>
''' The new-contest window nova_soutez with its pilot register, opened as a user opens it: from the
''' loader's buttons, or from the contest window for adding competitors.
''' </summary>
Public Class NovaSoutezTests
    ''' <summary>
    ''' Pilot register that SRegistrem overwrites with generated pilots before each test and puts
    ''' back afterwards; the tests load it again to check what the window saved.
    ''' </summary>
    Private ReadOnly registr As String = Path.Combine(Slozka, "local_users_cz.xml")
    ''' <summary>
    ''' Settings file that SRegistrem restores, since the window writes to it (base/autoincrement);
    ''' VytvorSoutez also reads the F3K category defaults from it.
    ''' </summary>
    Private ReadOnly vychozi As String = Path.Combine(Slozka, "default_data.ini")
    ''' <summary>
    ''' Contest folder one level above Slozka. SRegistrem creates it and afterwards deletes only
    ''' files starting with nt_, so contests the tests make never pile up and other contest files
    ''' are left alone.
    ''' </summary>
    Private ReadOnly souteze As String = Path.Combine(Slozka, "..", "souteze")

    ''' <summary>Runs the body with a register of the given pilots (ids 10, 11, …) and puts the shipped files back after.</summary>
    Private Sub SRegistrem(ByVal telo As Action, ByVal ParamArray piloti() As String)
        ' Both shipped files are read before anything is written, so the outer Finally can restore
        ' them even when the body or an assertion throws.
        Dim puvodniRegistr As String = File.ReadAllText(registr)
        Dim puvodniIni As String = File.ReadAllText(vychozi)
        Dim xml As String = "<?xml version='1.0' encoding='utf-8' ?><sorgdata>"
        For i As Integer = 0 To piloti.Length - 1
            ' Each pilot gets id 10 + i as both the attribute and the id element, club "Klub " &
            ' name, licence "L" & id and category 1. For example, Alfa, Beta, Gama become 10, 11,
            ' 12, so Gama's club is "Klub Gama"; the tests assert these derived values.
            xml &= String.Format("<uzivatel id='{0}'><id>{0}</id><jmeno>{1}</jmeno><klub>Klub {1}</klub><licencenat>L{0}</licencenat><frekvence>2,4 GHz</frekvence><kategorie>1</kategorie></uzivatel>", 10 + i, piloti(i))
        Next
        ' The register is written before any window opens, so nova_soutez reads only these pilots.
        File.WriteAllText(registr, xml & "</sorgdata>")
        Directory.CreateDirectory(souteze)
        Try
            UI.Run(Sub()
                       Try
                           telo()
                       Finally
                           ' OpenForms is copied with ToList first, because closing a form while
                           ' looping over the live collection would change it under the loop. Only
                           ' the three windows these tests open are closed; the loader stays open
                           ' and is reused by Otevri.
                           For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                               If f.Name = "nova_soutez" OrElse f.Name = "core" OrElse f.Name = "csv" Then f.Close()
                           Next
                       End Try
                   End Sub)
        Finally
            File.WriteAllText(registr, puvodniRegistr)
            File.WriteAllText(vychozi, puvodniIni)
            ' Every contest a test creates is named from a description starting "nt ", for example
            ' "nt Pohár Brno" becomes nt_Pohar_Brno_soutez.xml. The nt_* pattern therefore removes
            ' exactly these files.
            For Each f As String In Directory.GetFiles(souteze, "nt_*")
                File.Delete(f)
            Next
        End Try
    End Sub

    ''' <summary>Opens nova_soutez with one of the loader's buttons.</summary>
    Private Function Otevri(ByVal tlacitko As Func(Of loader, Button)) As nova_soutez
        ' nacti_souteze runs before the button click. Tests that first write contest files into
        ' the contest folder then find them in lstFiles and in ComboBox1 of the new window.
        MyProject.Forms.loader.Show()
        MyProject.Forms.loader.nacti_souteze()
        tlacitko(MyProject.Forms.loader).PerformClick()
        ' Returns the My default instance; the assertions rely on the clicked button having shown
        ' that instance.
        Return MyProject.Forms.nova_soutez
    End Function

    Private Function Polozky(ByVal l As ListBox) As String()
        ' Items are compared in display order; Cast(Of String) throws if an item is not a String.
        Return l.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub Register_pilot_is_created_with_the_next_id_changed_and_deleted()
        SRegistrem(Sub()
                       ' The counter is set to 70, so the next pilot must get id 71 and the stored
                       ' counter must become 71, as asserted below.
                       INIAccess.INIWrite(vychozi, "base", "autoincrement", "70")
                       Dim n = Otevri(Function(l) l.btnseznam)
                       ' Opened through btnseznam, the window is only the register: the
                       ' contest-creation page TabPage1 is removed.
                       Assert.False(n.TabControl1.TabPages.Contains(n.TabPage1))
                       ' Button7 starts a blank entry, and Button10 saves it once its confirmation
                       ' is answered Yes.
                       n.Button7.PerformClick()
                       n.TextBox1_database_jmeno.Text = "nt Gama"
                       n.TextBox1_database_licence.Text = "CZ-7"
                       Odpovidej(DialogResult.Yes, Sub() n.Button10.PerformClick())
                       Dim doc As New XmlDocument
                       doc.Load(registr)
                       ' This looks the record up by its id attribute, while the later queries use
                       ' the id element; the window is expected to write both with the same value.
                       Dim novy = doc.SelectSingleNode("sorgdata/uzivatel[@id='71']")
                       Assert.Equal("nt Gama", novy.SelectSingleNode("jmeno").InnerText)
                       Assert.Equal("CZ-7", novy.SelectSingleNode("licencenat").InnerText)
                       Assert.Equal("71", INIAccess.INIRead(vychozi, "base", "autoincrement", ""))
                       Assert.Contains("nt Gama", Polozky(n.ListBox1_databaze))

                       ' Selecting the name loads that pilot's fields into the text boxes, which
                       ' is why the licence is read back before the club is edited.
                       n.ListBox1_databaze.SelectedItem = "nt Gama"
                       Assert.Equal("CZ-7", n.TextBox1_database_licence.Text)
                       n.TextBox1_database_klub.Text = "RC Brno"
                       Odpovidej(DialogResult.Yes, Sub() n.Button9.PerformClick())
                       doc.Load(registr)
                       Assert.Equal("RC Brno", doc.SelectSingleNode("sorgdata/uzivatel[id='71']/klub").InnerText)

                       n.ListBox1_databaze.SelectedItem = "nt Gama"
                       ' Button8 deletes the selected pilot. The list then falls back to exactly
                       ' the two generated pilots, in register order.
                       Odpovidej(DialogResult.Yes, Sub() n.Button8.PerformClick())
                       doc.Load(registr)
                       Assert.Null(doc.SelectSingleNode("sorgdata/uzivatel[id='71']"))
                       Assert.Equal({"Alfa", "Beta"}, Polozky(n.ListBox1_databaze))
                   End Sub, "Alfa", "Beta")
    End Sub

    <Fact>
    Public Sub After_a_delete_a_changed_pilot_shows_his_new_data_and_a_deleted_one_can_be_created_again()
        SRegistrem(Sub()
                       Dim n = Otevri(Function(l) l.btnseznam)
                       ' Deleting Alfa first moves Gama from third to second place in the list
                       ' before it is edited, reselected and deleted.
                       n.ListBox1_databaze.SelectedItem = "Alfa"
                       Odpovidej(DialogResult.Yes, Sub() n.Button8.PerformClick())
                       n.ListBox1_databaze.SelectedItem = "Gama"
                       n.TextBox1_database_klub.Text = "RC Brno"
                       Odpovidej(DialogResult.Yes, Sub() n.Button9.PerformClick())
                       n.ListBox1_databaze.SelectedItem = "Gama"
                       Assert.Equal("RC Brno", n.TextBox1_database_klub.Text)
                       Odpovidej(DialogResult.Yes, Sub() n.Button8.PerformClick())
                       ' Gama is created again under the same name after being deleted, and ends
                       ' up once in the list, after Beta.
                       n.Button7.PerformClick()
                       n.TextBox1_database_jmeno.Text = "Gama"
                       Odpovidej(DialogResult.Yes, Sub() n.Button10.PerformClick())
                       Assert.Equal({"Beta", "Gama"}, Polozky(n.ListBox1_databaze))
                   End Sub, "Alfa", "Beta", "Gama")
    End Sub

    <Fact>
    Public Sub A_pilot_on_35_MHz_without_a_second_channel_shows_his_channel_as_the_second_one()
        SRegistrem(Sub()
                       ' No pilots are passed, and the register is replaced here with a single 35
                       ' MHz pilot that has a kanal element but no second channel.
                       File.WriteAllText(registr, "<?xml version='1.0' encoding='utf-8' ?><sorgdata><uzivatel id='10'><id>10</id><jmeno>Delta</jmeno>" &
                                         "<frekvence>35 MHz</frekvence><kanal>63</kanal><kategorie>0</kategorie></uzivatel></sorgdata>")
                       Dim n = Otevri(Function(l) l.btnseznam)
                       n.ListBox1_databaze.SelectedItem = "Delta"
                       ' Both channel boxes must show 63, meaning the missing second channel takes
                       ' the first one's value.
                       Assert.Equal("63", n.ComboBox_database_kanal.SelectedItem)
                       Assert.Equal("63", n.ComboBox_database_kanal2.SelectedItem)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Contests_to_copy_are_listed_from_the_loaders_contest_folder()
        ' This folder lies outside the contest folder, so SRegistrem's clean-up does not reach it;
        ' it is removed recursively in the outer Finally.
        Dim jinde As String = Path.Combine(Path.GetTempPath(), "nt_souteze")
        Directory.CreateDirectory(jinde)
        File.WriteAllText(Path.Combine(jinde, "nt_jinde_soutez.xml"), "<?xml version='1.0' encoding='utf-8'?><sorgdata><data><desc>nt Jinde</desc></data></sorgdata>")
        Try
            SRegistrem(Sub()
                           Dim l = MyProject.Forms.loader
                           Dim puvodni As String = l.txtDir.Text
                           ' The loader's folder is switched only while the window opens, and
                           ' restored in Finally so later tests list the usual contest folder.
                           l.txtDir.Text = jinde
                           Try
                               ' ComboBox1 lists each contest by its desc. The one file in the
                               ' switched folder yields exactly {"nt Jinde"}, proving nothing is
                               ' taken from the usual contest folder.
                               Assert.Equal({"nt Jinde"}, Otevri(Function(x) x.btnnova).ComboBox1.Items.Cast(Of String))
                           Finally
                               l.txtDir.Text = puvodni
                           End Try
                       End Sub, "Alfa")
        Finally
            Directory.Delete(jinde, True)
        End Try
    End Sub

    <Fact>
    Public Sub Pilots_move_to_the_entry_list_one_by_one_all_and_back()
        SRegistrem(Sub()
                       Dim n = Otevri(Function(l) l.btnnova)
                       ' TabPage2 holds the register list and the entry list. Button1 and Button3
                       ' move the selected pilot across, and Button5 and Button4 move all pilots.
                       n.TabControl1.SelectedTab = n.TabPage2
                       n.ListBox1_databaze.SelectedItem = "Beta"
                       n.Button1.PerformClick()
                       Assert.Equal({"Beta"}, Polozky(n.ListBox_Seznam_zavodniku))
                       Assert.Equal({"Alfa", "Gama"}, Polozky(n.ListBox1_databaze))
                       ' Button2 (create contest) is enabled only while the entry list is
                       ' non-empty, and is disabled again once everything is moved back.
                       Assert.True(n.Button2.Enabled)
                       n.Button5.PerformClick()
                       Assert.Equal({"Alfa", "Beta", "Gama"}, Polozky(n.ListBox_Seznam_zavodniku))
                       Assert.Empty(Polozky(n.ListBox1_databaze))
                       n.ListBox_Seznam_zavodniku.SelectedItem = "Gama"
                       ' Selecting in the entry list also fills the detail fields, here with the
                       ' generated club.
                       Assert.Equal("Klub Gama", n.TextBox1_database_klub.Text)
                       n.Button3.PerformClick()
                       Assert.Equal({"Gama"}, Polozky(n.ListBox1_databaze))
                       n.Button4.PerformClick()
                       Assert.Empty(Polozky(n.ListBox_Seznam_zavodniku))
                       ' Moving every pilot back restores register order, not the order they were
                       ' moved in.
                       Assert.Equal({"Alfa", "Beta", "Gama"}, Polozky(n.ListBox1_databaze))
                       Assert.False(n.Button2.Enabled)
                   End Sub, "Alfa", "Beta", "Gama")
    End Sub

    ''' <summary>Moves Alfa and Gama into the entry list, then creates the contest with the given group's button.</summary>
    Private Sub VytvorSoutez(ByVal internet As Boolean)
        SRegistrem(Sub()
                       Dim n = Otevri(Function(l) l.btnnova)
                       n.TabControl1.SelectedTab = n.TabPage2
                       n.ListBox1_databaze.SelectedItem = "Alfa"
                       n.Button1.PerformClick()
                       n.ListBox1_databaze.SelectedItem = "Gama"
                       n.Button1.PerformClick()
                       ' Back on TabPage1, each group has its own category box, description box
                       ' and create button. Both paths must produce the same contest file.
                       n.TabControl1.SelectedTab = n.TabPage1
                       If internet Then
                           n.volbakatint.SelectedItem = "F3K"
                           n.txtintpopis.Text = "nt Pohár Brno"
                           n.Button16.PerformClick()
                       Else
                           n.volbakategorie.SelectedItem = "F3K"
                           n.txtpopis.Text = "nt Pohár Brno"
                           n.Button2.PerformClick()
                       End If
                       ' A successful creation disposes the window.
                       Assert.True(n.IsDisposed)
                       Assert.Contains("nt_Pohar_Brno_soutez - nt Pohár Brno", Polozky(MyProject.Forms.loader.lstFiles))
                       Dim doc As New XmlDocument
                       doc.Load(Path.Combine(souteze, "nt_Pohar_Brno_soutez.xml"))
                       Assert.Equal("nt_Pohar_Brno", doc.SelectSingleNode("sorgdata/data/identifikator").InnerText)
                       Assert.Equal("F3K", doc.SelectSingleNode("sorgdata/data/typ").InnerText)
                       ' The round count and fxjpod are copied from the F3K section of the
                       ' settings file, so the expected values are read from that file and not
                       ' fixed here.
                       Assert.Equal(INIAccess.INIRead(vychozi, "F3K", "kola", "?"), doc.SelectSingleNode("sorgdata/data/kola").InnerText)
                       Assert.Equal(INIAccess.INIRead(vychozi, "F3K", "fxjpod", "?"), doc.SelectSingleNode("sorgdata/data/fxjpod").InnerText)
                       Assert.Equal("0", doc.SelectSingleNode("sorgdata/data/celkemvytvorenostartovist").InnerText)
                       Assert.Equal("0", doc.SelectSingleNode("sorgdata/data/letovaulohakola_10").InnerText)
                       Dim piloti = doc.SelectNodes("sorgdata/uzivatel").Cast(Of XmlNode).ToList()
                       ' Only the moved pilots are written, with their register ids: Alfa 10 and
                       ' Gama 12, while Beta (11) is left out.
                       Assert.Equal({"10", "12"}, piloti.Select(Function(u) u.Attributes("id").Value).ToArray())
                       Assert.Equal("Klub Gama", piloti(1).SelectSingleNode("klub").InnerText)
                       Assert.Equal("1", piloti(1).SelectSingleNode("kategorie").InnerText)
                   End Sub, "Alfa", "Beta", "Gama")
    End Sub

    <Fact>
    Public Sub Button2_creates_a_contest_of_the_entry_list_with_the_category_defaults()
        VytvorSoutez(False)
    End Sub

    <Fact>
    Public Sub Button16_creates_a_contest_of_the_entry_list_with_the_category_defaults()
        VytvorSoutez(True)
    End Sub

    <Fact>
    Public Sub A_description_left_as_the_placeholder_is_refused()
        SRegistrem(Sub()
                       Dim n = Otevri(Function(l) l.btnnova)
                       n.TabControl1.SelectedTab = n.TabPage2
                       ' All pilots are moved, so the untouched description is the only thing
                       ' missing when Button2 is clicked.
                       n.Button5.PerformClick()
                       n.TabControl1.SelectedTab = n.TabPage1
                       ' The file count taken before the click must be unchanged after it, proving
                       ' nothing was written.
                       Dim pred = Directory.GetFiles(souteze).Length
                       ' Odpovidej returns the text of every dialog shown; exactly one,
                       ' lng_filldecs, must appear, and the window stays open.
                       Dim texty = Odpovidej(DialogResult.OK, Sub() n.Button2.PerformClick())
                       Assert.Equal({MyProject.Forms.loader.lng_filldecs}, texty.ToArray())
                       Assert.False(n.IsDisposed)
                       Assert.Equal(pred, Directory.GetFiles(souteze).Length)
                   End Sub, "Alfa")
    End Sub

    <Fact>
    Public Sub Button15_copies_a_contest_without_and_with_its_pilots()
        SRegistrem(Sub()
                       ' The source contest has three rounds made, two pilots and a draw, so the
                       ' copy shows which of these travel with CheckBox2.
                       File.WriteAllText(Path.Combine(souteze, "nt_zdroj_soutez.xml"), "<?xml version='1.0' encoding='utf-8'?><sorgdata><data><desc>nt Zdroj</desc><identifikator>nt_zdroj</identifikator><typ>F5J</typ><celkemvytvorenokol>3</celkemvytvorenokol></data>" &
                                         "<uzivatel id='5'><id>5</id><jmeno>Pilot A</jmeno></uzivatel><uzivatel id='6'><id>6</id><jmeno>Pilot B</jmeno></uzivatel><draw><k1>1</k1></draw></sorgdata>")
                       ' The window is opened again on each pass, because Button15 disposes it
                       ' after copying.
                       For Each sPiloty As Boolean In {False, True}
                           Dim n = Otevri(Function(l) l.btnnova)
                           n.ComboBox1.SelectedItem = "nt Zdroj"
                           n.CheckBox2.Checked = sPiloty
                           n.txtcopypopis.Text = If(sPiloty, "nt Kopie B", "nt Kopie A")
                           n.Button15.PerformClick()
                           Assert.True(n.IsDisposed)
                           Dim doc As New XmlDocument
                           doc.Load(Path.Combine(souteze, If(sPiloty, "nt_Kopie_B_soutez.xml", "nt_Kopie_A_soutez.xml")))
                           Assert.Equal(If(sPiloty, "nt Kopie B", "nt Kopie A"), doc.SelectSingleNode("sorgdata/data/desc").InnerText)
                           Assert.Equal(If(sPiloty, "3", "0"), doc.SelectSingleNode("sorgdata/data/celkemvytvorenokol").InnerText)
                           Dim jmena = doc.SelectNodes("sorgdata/uzivatel/jmeno").Cast(Of XmlNode).Select(Function(u) u.InnerText).ToArray()
                           ' Without pilots, the copy's round count is reset to 0, the draw is
                           ' dropped and a single uzivatel remains whose jmeno text is literally
                           ' "jmeno".
                           Assert.Equal(If(sPiloty, {"Pilot A", "Pilot B"}, {"jmeno"}), jmena)
                           Assert.Equal(sPiloty, doc.SelectSingleNode("sorgdata/draw") IsNot Nothing)
                       Next
                       Assert.Contains("nt_Kopie_A_soutez - nt Kopie A", Polozky(MyProject.Forms.loader.lstFiles))
                   End Sub, "Alfa")
    End Sub

    <Fact>
    Public Sub A_pilot_added_from_the_contest_window_is_listed_there_after_closing()
        SRegistrem(Sub()
                       ' The running contest already has Alfa (id 10), while the register holds
                       ' Alfa and Beta.
                       File.WriteAllText(Path.Combine(souteze, "nt_bezi_soutez.xml"), "<?xml version='1.0' encoding='utf-8'?><sorgdata><data><desc>nt Běží</desc><typ>F5J</typ></data>" &
                                         "<uzivatel id='10'><id>10</id><jmeno>Alfa</jmeno></uzivatel></sorgdata>")
                       Dim l = MyProject.Forms.loader
                       l.Show()
                       l.nacti_souteze()
                       l.lstFiles.SelectedItem = "nt_bezi_soutez - nt Běží"
                       l.btnotevrit.PerformClick()
                       Dim c = MyProject.Forms.core
                       c.btn_pridatzavodniky.PerformClick()
                       Dim n = MyProject.Forms.nova_soutez
                       Assert.Equal({"Alfa"}, Polozky(n.ListBox_Seznam_zavodniku))
                       ' Pilots already in the contest are left out of the register list, so only
                       ' Beta is offered.
                       Assert.Equal({"Beta"}, Polozky(n.ListBox1_databaze))
                       n.ListBox1_databaze.SelectedItem = "Beta"
                       n.Button1.PerformClick()
                       Assert.Equal({"Alfa", "Beta"}, Polozky(n.ListBox_Seznam_zavodniku))
                       Assert.Empty(Polozky(n.ListBox1_databaze))
                       ' Closing the add window hands the entry list back to core. The contest
                       ' list shows both pilots, a new draw is flagged, and Beta's data comes from
                       ' the register ("Klub Beta").
                       n.Close()
                       Assert.Equal({"Alfa", "Beta"}, Polozky(c.ListBox1_seznamzavodniku))
                       Assert.True(c.je_treba_znova_rozlosovat)
                       Assert.Equal("Klub Beta", c.uzivatel(c.najdi_uzivatele_dle_listboxjmena("Beta")).klub)
                   End Sub, "Alfa", "Beta")
    End Sub

    ''' <summary>
    ''' "import CSV >>" with a file chosen in the file dialog, then the csv window's own add button with a
    ''' second file; both end with a line break, one in LF and one in CRLF form, and a short row has empty cells.
    ''' </summary>
    <Fact>
    Public Sub Csv_files_chosen_in_the_file_dialog_show_their_rows_in_the_csv_grid()
        Dim lf As String = Path.Combine(Slozka, "nt_piloti.csv"), crlf As String = Path.Combine(Slozka, "nt_piloti2.csv")
        ' The LF file ends with a line break and has the short row "4;Delta". The CRLF file below
        ' has one row, so both line-ending forms and a missing cell are covered.
        File.WriteAllText(lf, "id;jmeno;klub;stat" & vbLf & "1;Alfa;LMK Brno;CZE" & vbLf & "2;Beta;RC Žilina;SVK" & vbLf & "4;Delta" & vbLf)
        File.WriteAllText(crlf, "id;jmeno;klub;stat" & vbCrLf & "3;Gama;LMK Praha;CZE" & vbCrLf)
        Try
            SRegistrem(Sub()
                           Dim n = Otevri(Function(l) l.btnnova)
                           n.TabControl1.SelectedTab = n.TabPage2
                           ' UI.VyberSoubor answers the file dialog opened by the click with the
                           ' given path. The second file is added through the csv window's own
                           ' Button14.
                           UI.VyberSoubor(lf, Sub() n.Button14.PerformClick())
                           UI.VyberSoubor(crlf, Sub() MyProject.Forms.csv.Button14.PerformClick())
                           Dim mrizka = MyProject.Forms.csv.DataGridView1
                           ' The id column does not appear, each file's header row shows up as a
                           ' data row, and Delta's missing cells join as nothing between the bars.
                           ' The trailing line breaks add no empty rows, and the grid's new-row
                           ' placeholder is excluded.
                           Assert.Equal({"jmeno|klub|stat", "Alfa|LMK Brno|CZE", "Beta|RC Žilina|SVK", "Delta||", "jmeno|klub|stat", "Gama|LMK Praha|CZE"},
                                        mrizka.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(b) b.Value))))
                       End Sub, "Alfa")
        Finally
            File.Delete(lf)
            File.Delete(crlf)
        End Try
    End Sub

End Class
