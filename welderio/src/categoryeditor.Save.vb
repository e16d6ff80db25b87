' Saves the category being edited by the category editor form to two INI files in the folder given
' by loader.startuppath, then refreshes the form's list of category names. Settings about scoring
' and penalties go to definice_pravidel.ini, and the defaults for running a contest go to
' default_data.ini. Both are stored in a section named after the category name currently typed in
' nazevkat. A separate categoryeditor section maps a slot key, taken from vybranapos, to that
' category name. If the name was changed, the old section is removed first, so settings are
' rewritten under the new name rather than copied.
Partial Public Class categoryeditor
    Inherits Form

    ''' <summary>
    ''' Save handler for the whole form. It writes in a fixed order: first the rename cleanup, then
    ''' the slot-to-name mapping, then every rules key, then every default key, and last it re-reads
    ''' the twenty slot labels. The labels can only show the new name because the mapping write
    ''' comes before that re-read.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' When the typed name matches the name that was loaded, nothing is deleted, and every
        ' write below overwrites the existing keys in place. Keys that are skipped below, such as
        ' kombat_rules, then keep their old values. When the name differs, the old data is
        ' dropped, so any key not written below is gone for the new name.
        If vybranakat.Text = nazevkat.Text Then
        Else
            ' Called with only the old category name as the section, against the rules file.
            ' Whatever was stored under that name there is removed.
            INIAccess.INIDelete(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", vybranakat.Text)
            ' Blanks the slot entry for the selected position. The write of the new name further
            ' down sets the same key again, so after a rename the slot ends up holding the new
            ' name.
            INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", vybranapos.Text, "")
            ' The same removal for the old name in the defaults file, so both files drop the old
            ' category together.
            INIAccess.INIDelete(loader.startuppath + loader.fileseparator + "default_data.ini", vybranakat.Text)
        End If
        ' Every section write from here on uses this new name. After a rename, the category
        ' therefore appears under a fresh section in both files.
        Dim kategorieprejmenovat As String = nazevkat.Text


        ' The key is whatever text vybranapos holds, and the value is the category name. The
        ' refresh at the end reads keys cat1 to cat20, so the new name only shows there if
        ' vybranapos holds one of those key names.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", vybranapos.Text, kategorieprejmenovat)

        ' Packs 18 rows of combat settings into one string.
        Dim kombatrules As String
        ' Rows are joined with "/" and the four fields of a row with "|". The fields are the use
        ' flag, the penalty SelectedIndex, the points text and the A flag. Booleans concatenate as
        ' "True" or "False", and an unselected combo gives -1. For example, row 1 with use on,
        ' penalty index 2, points "50" and A off, then row 2 with everything off and nothing
        ' selected, gives "True|2|50|False/False|-1||False/…". The result has 18 groups, 17
        ' slashes and 54 pipes.
        kombatrules = kombatuse1.Checked & "|" & combatpen1.SelectedIndex & "|" & combatpoints1.Text & "|" & combatuseA1.Checked & "/" & kombatuse2.Checked & "|" & combatpen2.SelectedIndex & "|" & combatpoints2.Text & "|" & combatuseA2.Checked & "/" & kombatuse3.Checked & "|" & combatpen3.SelectedIndex & "|" & combatpoints3.Text & "|" & combatuseA3.Checked & "/" & kombatuse4.Checked & "|" & combatpen4.SelectedIndex & "|" & combatpoints4.Text & "|" & combatuseA4.Checked & "/" & kombatuse5.Checked & "|" & combatpen5.SelectedIndex & "|" & combatpoints5.Text & "|" & combatuseA5.Checked & "/" & kombatuse6.Checked & "|" & combatpen6.SelectedIndex & "|" & combatpoints6.Text & "|" & combatuseA6.Checked & "/" & kombatuse7.Checked & "|" & combatpen7.SelectedIndex & "|" & combatpoints7.Text & "|" & combatuseA7.Checked & "/" & kombatuse8.Checked & "|" & combatpen8.SelectedIndex & "|" & combatpoints8.Text & "|" & combatuseA8.Checked & "/" & kombatuse9.Checked & "|" & combatpen9.SelectedIndex & "|" & combatpoints9.Text & "|" & combatuseA9.Checked & "/" & kombatuse10.Checked & "|" & combatpen10.SelectedIndex & "|" & combatpoints10.Text & "|" & combatuseA10.Checked & "/" & kombatuse11.Checked & "|" & combatpen11.SelectedIndex & "|" & combatpoints11.Text & "|" & combatuseA11.Checked & "/" & kombatuse12.Checked & "|" & combatpen12.SelectedIndex & "|" & combatpoints12.Text & "|" & combatuseA12.Checked & "/" & kombatuse13.Checked & "|" & combatpen13.SelectedIndex & "|" & combatpoints13.Text & "|" & combatuseA13.Checked & "/" & kombatuse14.Checked & "|" & combatpen14.SelectedIndex & "|" & combatpoints14.Text & "|" & combatuseA14.Checked & "/" & kombatuse15.Checked & "|" & combatpen15.SelectedIndex & "|" & combatpoints15.Text & "|" & combatuseA15.Checked & "/" & kombatuse16.Checked & "|" & combatpen16.SelectedIndex & "|" & combatpoints16.Text & "|" & combatuseA16.Checked & "/" & kombatuse17.Checked & "|" & combatpen17.SelectedIndex & "|" & combatpoints17.Text & "|" & combatuseA17.Checked & "/" & kombatuse18.Checked & "|" & combatpen18.SelectedIndex & "|" & combatpoints18.Text & "|" & combatuseA18.Checked
        ' kombat_rules is written only when one of the two air combat options is ticked. Otherwise
        ' the key is left as it already is in the section.
        If useaircombat.Checked Or useaircombatww1.Checked Then INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "kombat_rules", kombatrules)
        'penalizace1
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "z_zelenaodvteriny", TextBox3.Text)
        ' TextBox3 to TextBox5 feed the z_ keys and TextBox6 to TextBox8 the f_ keys. All are
        ' stored as the raw typed text, with no number check, so empty or non-numeric input is
        ' saved as is.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "z_oranzovaodvteriny", TextBox4.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "z_cervenaodvteriny", TextBox5.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "f_zelenaodvteriny", TextBox6.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "f_oranzovaodvteriny", TextBox7.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "f_cervenaodvteriny", TextBox8.Text)
        ' The first flight penalty block reads TextBox9 to TextBox14 in ascending order, one box
        ' per key.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_let_zacatek", TextBox9.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_let_konec", TextBox10.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_let_odecistzavterinu", TextBox11.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_let_odecistzpristani", TextBox12.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_let_odecistzvterin", TextBox13.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_let_odecistzsouctu", TextBox14.Text)
        ' These three pass the Checked Boolean itself rather than text. How it becomes an INI
        ' string depends on INIWrite.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_let_vynulovatletovycas", CheckBox1.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_let_vynulovatpristani", CheckBox2.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_let_vynulovatvse", CheckBox3.Checked)
        'penalizace2
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_let_zacatek", TextBox20.Text)
        ' The second flight penalty block numbers its boxes in reverse. The zacatek key comes from
        ' TextBox20 and the boxes count down to TextBox15 for odecistzsouctu, so the boxes do not
        ' line up with the first block by number.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_let_konec", TextBox19.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_let_odecistzavterinu", TextBox18.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_let_odecistzpristani", TextBox17.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_let_odecistzvterin", TextBox16.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_let_odecistzsouctu", TextBox15.Text)
        ' The checkboxes are reversed as well: CheckBox6, 5 and 4 feed the letovycas, pristani and
        ' vse keys.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_let_vynulovatletovycas", CheckBox6.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_let_vynulovatpristani", CheckBox5.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_let_vynulovatvse", CheckBox4.Checked)
        'penalizace1 final
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "bonuspoints", bonuspoints)
        ' The first final penalty block follows the same reversed pattern, with TextBox26 down to
        ' TextBox21 and then CheckBox9, 8 and 7.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_final_zacatek", TextBox26.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_final_konec", TextBox25.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_final_odecistzavterinu", TextBox24.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_final_odecistzpristani", TextBox23.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_final_odecistzvterin", TextBox22.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_final_odecistzsouctu", TextBox21.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_final_vynulovatletovycas", CheckBox9.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_final_vynulovatpristani", CheckBox8.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace1_final_vynulovatvse", CheckBox7.Checked)
        'penalizace2 final
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_final_zacatek", TextBox32.Text)
        ' The second final penalty block uses TextBox32 down to TextBox27 and then CheckBox12, 11
        ' and 10. The four penalty blocks share key suffixes and differ only in their prefix.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_final_konec", TextBox31.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_final_odecistzavterinu", TextBox30.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_final_odecistzpristani", TextBox29.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_final_odecistzvterin", TextBox28.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_final_odecistzsouctu", TextBox27.Text)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_final_vynulovatletovycas", CheckBox12.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_final_vynulovatpristani", CheckBox11.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "penalizace2_final_vynulovatvse", CheckBox10.Checked)
        'pocetbodu
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "pocetbodu", pocetbodu.Text)
        'peneize
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "pocetvterin", pocetvterin.Text)

        ' Runs after the rules keys above and before any defaults key and before RichTextBox1 is
        ' saved. Anything it changes on the form is therefore included in the writes that follow.
        pristanicheck()
        ' Most defaults are stored as combo positions, not as the shown text. Reordering or
        ' inserting items in a combo changes what a saved number means. A combo with no selection
        ' stores -1.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "kola", volbakol.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "finale", volbafinale.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "fin_dobre_smazat", volbasmazatgoodvfin.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "fin_spatne_smazat", volbasmazatpoorvfin.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "zakl_dobre_smazat", volbasmazatgoodvzakl.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "zakl_spatne_smazat", volbasmazatpoorvzakl.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "styllosovani", styllosovani.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "skupinovevztahy", skupinovevztahy.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "prvniposledni", prvniposlednibox.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "startovist", volbastartovistzakl.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "startovistfinale", volbastartovistfinale.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "cas", casovenastaveni.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "hod", ComboBoxHOD.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "min", ComboBoxMIN.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "pricitatpremie", ComboBox_pricitatpremie.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "zaokrouhlovatna", ComboBox_zaokrouhlovatna.SelectedIndex)
        ' The four mp3 keys store SelectedItem, the selected object itself, rather than its
        ' position. They are not affected by item order, but they have nothing to store when no
        ' item is selected.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "mp3_1", ComboBox_mp3_1.SelectedItem)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "mp3_2", ComboBox_mp3_2.SelectedItem)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "mp3_3", ComboBox_mp3_3.SelectedItem)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "mp3_4", ComboBox_mp3_4.SelectedItem)
        ' Up-down style controls are saved through their Value, so these keys hold numbers taken
        ' directly from the control.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "last10basem", last10basem.Value)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "last10bases", last10bases.Value)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "last10finm", last10finm.Value)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "last10fins", last10fins.Value)
        ' bonuspoints is not a control property, and the same value is also written to the rules
        ' section above. Both files carry it, and changing how it is produced affects both.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "bonuspoints", bonuspoints)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "fxjvypinaci", fxj_vypinaci.Value)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "fxjnad", fxj_nad.Value)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "fxjpod", fxj_pod.Value)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "fxjstyl", fxj_pocitatdlestylu.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "obed_pokole", obed_pokole.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "obed_minut", obed_minut.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "shodabodu1", ComboBox_shodabodu1.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "shodabodu2", ComboBox_shodabodu2.SelectedIndex)
        ' This one write goes to the rules file even though it sits among the defaults. It stores
        ' the whole RichTextBox1 text under zapis_score_pristani.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", kategorieprejmenovat, "zapis_score_pristani", RichTextBox1.Text)
        ' The R checkboxes are saved under hyphenated keys (aut-save, lic-check) and reversetime.
        ' Their values are Booleans, as in the penalty blocks.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "aut-save", CheckBoxR1.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "lic-check", CheckBoxR2.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "reversetime", CheckBoxR3.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "faif5jzero", faif5jzero.Checked)
        ' pauza comes from pauzameziskupinama and pauzamezikolama from the control of the same
        ' name. Both are index values.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "pauza", pauzameziskupinama.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "pauzamezikolama", pauzamezikolama.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "prepocitavatna1000", ComboBox_prepocitavatna1000.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "prepocitavatna1000celkove", ComboBox_prepna1000celkove.SelectedIndex)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "usemp3", usemp3.SelectedIndex)
        ' The key usefxj is fed by the useheight checkbox, not by a control with a matching name.
        ' Any code reading usefxj must pair it with useheight.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "usefxj", useheight.Checked)
        ' These two flags are saved unconditionally. They are also the same two that decided above
        ' whether kombat_rules was written.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "useaircombat", useaircombat.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "useaircombatww1", useaircombatww1.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "useales", useALES.Checked)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "usef3k", useF3K.Checked)
        ' The base and final maximums are saved as separate minute and second values, each from
        ' its own control's Value.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "basemaxmin", basemaxmin.Value)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "basemaxsec", basemaxsec.Value)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "finmaxmin", finmaxmin.Value)
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", kategorieprejmenovat, "finmaxsec", finmaxsec.Value)

        ' Reloads the twenty slot labels from the categoryeditor section, so the list reflects
        ' what was just written. A missing key yields an empty label.
        cat1.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat1", "")
        cat2.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat2", "")
        cat3.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat3", "")
        cat4.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat4", "")
        cat5.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat5", "")
        cat6.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat6", "")
        cat7.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat7", "")
        cat8.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat8", "")
        cat9.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat9", "")
        cat10.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat10", "")
        cat11.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat11", "")
        cat12.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat12", "")
        cat13.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat13", "")
        cat14.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat14", "")
        cat15.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat15", "")
        cat16.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat16", "")
        cat17.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat17", "")
        cat18.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat18", "")
        cat19.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat19", "")
        ' Only these labels are refreshed. The rest of the form keeps the values the user typed,
        ' which now match the saved data.
        cat20.Text = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", "cat20", "")
    End Sub
End Class
