' Loads one category's stored settings into this editor form when the user clicks any of the
' twenty category radio buttons. The clicked button's caption becomes the INI section name. That
' section is read from two files in loader.startuppath: definice_pravidel.ini holds the time-band,
' penalty, score-entry and bonus values, and default_data.ini holds the contest default choices.
' Each INIAccess.INIRead call passes a default string as its last argument, and the returned text
' is converted into the target control's Text, Checked, SelectedIndex, SelectedItem or Value.
' vybranakat.Text is set first because every later read uses it as the section, and pristanicheck
' runs between the two files' reads.
Partial Public Class categoryeditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves cat1 through cat20, so sender identifies the clicked category. The cast
    ''' assumes only RadioButtons are wired here; any other sender throws InvalidCastException. A
    ''' new category button must be added to the Handles list to load anything.
    ''' </summary>
    Private Sub cat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cat20.Click, cat19.Click, cat18.Click, cat17.Click, cat16.Click, cat15.Click, cat14.Click, cat13.Click, cat12.Click, cat11.Click, cat10.Click, cat9.Click, cat8.Click, cat7.Click, cat6.Click, cat5.Click, cat4.Click, cat3.Click, cat2.Click, cat1.Click
        ' nazevkat gets the same caption as vybranakat, but only vybranakat.Text is used as the
        ' section below, so changing nazevkat later does not change which section this method
        ' reads.
        nazevkat.Text = CType(sender, RadioButton).Text
        ' Must be assigned before any INIRead call, because all of them take vybranakat.Text as
        ' the section. Moving it lower would load the previously selected category's values into
        ' the earlier fields.
        vybranakat.Text = CType(sender, RadioButton).Text
        ' Stores the control's Name, such as cat7, rather than its caption, so the clicked button
        ' itself stays identifiable even if captions change.
        vybranapos.Text = CType(sender, RadioButton).Name
        ' The path is rebuilt on every line from loader.startuppath, loader.fileseparator and the
        ' file name, so moving the rules file means editing each of these reads.
        pocetbodu.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "pocetbodu", "0")
        pocetvterin.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "pocetvterin", "0")

        ' Defaults rise within each group, 0, 480 and 560 for the z_ keys and 0, 600 and 840 for
        ' the f_ keys, so stored values normally keep that ascending order too.
        TextBox3.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "z_zelenaodvteriny", "0")
        TextBox4.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "z_oranzovaodvteriny", "480")
        TextBox5.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "z_cervenaodvteriny", "560")
        TextBox6.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "f_zelenaodvteriny", "0")
        TextBox7.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "f_oranzovaodvteriny", "600")
        TextBox8.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "f_cervenaodvteriny", "840")
        ' First flight penalty block fills TextBox9 to TextBox14 in ascending order. Its default
        ' window of 600 to 659 ends one below the second block's default start of 660, so the
        ' default windows touch without overlapping. Three keys here default to an empty string,
        ' leaving those boxes blank rather than 0.
        TextBox9.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_let_zacatek", "600")
        TextBox10.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_let_konec", "659")
        TextBox11.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_let_odecistzavterinu", "0")
        TextBox12.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_let_odecistzpristani", "")
        TextBox13.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_let_odecistzvterin", "")
        TextBox14.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_let_odecistzsouctu", "")
        ' Assigning a String to Checked relies on implicit conversion: True or False in any letter
        ' case converts directly, and numeric text converts with nonzero as True. Any other text
        ' throws InvalidCastException and stops the remaining loads.
        CheckBox1.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_let_vynulovatletovycas", "False")
        CheckBox2.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_let_vynulovatpristani", "False")
        CheckBox3.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_let_vynulovatvse", "False")

        ' In this block the control numbers run downward, with TextBox20 taking zacatek down to
        ' TextBox15 taking odecistzsouctu, and CheckBox6 down to CheckBox4. Any code pairing these
        ' keys with controls must keep this reversed mapping.
        TextBox20.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_let_zacatek", "660")
        TextBox19.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_let_konec", "2000")
        TextBox18.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_let_odecistzavterinu", "0")
        TextBox17.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_let_odecistzpristani", "0")
        TextBox16.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_let_odecistzvterin", "0")
        TextBox15.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_let_odecistzsouctu", "0")
        CheckBox6.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_let_vynulovatletovycas", "False")
        CheckBox5.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_let_vynulovatpristani", "False")
        CheckBox4.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_let_vynulovatvse", "False")

        ' The first final block uses the same descending pattern, TextBox26 to TextBox21 and
        ' CheckBox9 to CheckBox7. Its default window of 900 to 959 ends one below the second final
        ' block's default start of 960.
        TextBox26.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_final_zacatek", "900")
        TextBox25.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_final_konec", "959")
        TextBox24.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_final_odecistzavterinu", "0")
        TextBox23.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_final_odecistzpristani", "0")
        TextBox22.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_final_odecistzvterin", "0")
        TextBox21.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_final_odecistzsouctu", "0")
        CheckBox9.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_final_vynulovatletovycas", "False")
        CheckBox8.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_final_vynulovatpristani", "False")
        CheckBox7.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace1_final_vynulovatvse", "False")

        ' The second final block fills TextBox32 to TextBox27 and CheckBox12 to CheckBox10. Its
        ' default end of 2000 matches the second flight block's default end.
        TextBox32.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_final_zacatek", "960")
        TextBox31.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_final_konec", "2000")
        TextBox30.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_final_odecistzavterinu", "0")
        TextBox29.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_final_odecistzpristani", "0")
        TextBox28.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_final_odecistzvterin", "0")
        TextBox27.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_final_odecistzsouctu", "0")
        CheckBox12.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_final_vynulovatletovycas", "False")
        CheckBox11.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_final_vynulovatpristani", "False")
        CheckBox10.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "penalizace2_final_vynulovatvse", "False")


        ' Passing an empty default means a category without this key gets an emptied box instead
        ' of keeping the previous category's text.
        RichTextBox1.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "zapis_score_pristani", "")


        ' The raw string is kept in bonuspoints instead of a control, with no conversion or
        ' validation here.
        bonuspoints = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", vybranakat.Text, "bonuspoints", "")

        ' Runs after every rules-file value, including RichTextBox1 and bonuspoints, is loaded for
        ' the new category, and before the default_data.ini reads begin.
        pristanicheck()

        ' Reads from default_data.ini now, under the same section. CInt throws
        ' InvalidCastException on non-numeric text, and SelectedIndex throws
        ' ArgumentOutOfRangeException outside -1 to Items.Count minus 1. Either one aborts the
        ' handler and leaves the later controls showing the previous category. Most defaults here
        ' are 1, meaning the second list item.
        volbakol.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "kola", "1"))
        volbafinale.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "finale", "1"))
        volbasmazatgoodvfin.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "fin_dobre_smazat", "1"))
        volbasmazatpoorvfin.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "fin_spatne_smazat", "1"))
        volbasmazatgoodvzakl.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "zakl_dobre_smazat", "1"))
        volbasmazatpoorvzakl.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "zakl_spatne_smazat", "1"))
        styllosovani.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "styllosovani", "1"))
        skupinovevztahy.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "skupinovevztahy", "1"))
        prvniposlednibox.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "prvniposledni", "1"))
        volbastartovistzakl.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "startovist", "1"))
        volbastartovistfinale.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "startovistfinale", "1"))
        casovenastaveni.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "cas", "1"))
        ComboBoxHOD.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "hod", "1"))
        ComboBoxMIN.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "min", "1"))
        ' Unlike the neighbouring indexes, pricitatpremie defaults to the first item (0) and
        ' zaokrouhlovatna to the third (2).
        ComboBox_pricitatpremie.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "pricitatpremie", "0"))
        ComboBox_zaokrouhlovatna.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "zaokrouhlovatna", "2"))
        ' These four are chosen by matching the stored text against the list items, not by index,
        ' so the file must hold an item's text.
        ComboBox_mp3_1.SelectedItem = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "mp3_1", "0")
        ComboBox_mp3_2.SelectedItem = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "mp3_2", "0")
        ComboBox_mp3_3.SelectedItem = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "mp3_3", "0")
        ComboBox_mp3_4.SelectedItem = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "mp3_4", "0")
        ' CDec parses with the current culture, so the default of 0,5 two lines down reads as one
        ' half only where the comma is the decimal separator. A NumericUpDown also throws
        ' ArgumentOutOfRangeException if the parsed value falls outside its Minimum to Maximum.
        fxj_vypinaci.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "fxjvypinaci", "150"))
        fxj_nad.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "fxjnad", "3"))
        fxj_pod.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "fxjpod", "0,5"))
        fxj_pocitatdlestylu.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "fxjstyl", "0"))
        obed_pokole.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "obed_pokole", "0"))
        obed_minut.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "obed_minut", "0"))
        ComboBox_shodabodu1.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "shodabodu1", "0"))
        ComboBox_shodabodu2.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "shodabodu2", "0"))
        ' These three keys default to 1, which converts to True, so the boxes come up checked when
        ' given the default. The boolean flags further down default to False instead.
        CheckBoxR1.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "aut-save", "1")
        CheckBoxR2.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "lic-check", "1")
        CheckBoxR3.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "reversetime", "1")
        ' pauza defaults to the second item, while pauzamezikolama and the following selectors
        ' default to the first.
        pauzameziskupinama.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "pauza", "1"))
        pauzamezikolama.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "pauzamezikolama", "0"))
        ComboBox_prepocitavatna1000.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "prepocitavatna1000", "0"))
        ComboBox_prepna1000celkove.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "prepocitavatna1000celkove", "0"))
        usemp3.SelectedIndex = CInt(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "usemp3", "0"))
        ' The last10 pairs default to 0, while basemaxmin and finmaxmin default to 30 with their
        ' seconds parts at 0.
        last10basem.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "last10basem", "0"))
        last10bases.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "last10bases", "0"))
        last10finm.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "last10finm", "0"))
        last10fins.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "last10fins", "0"))
        basemaxmin.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "basemaxmin", "30"))
        basemaxsec.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "basemaxsec", "0"))
        finmaxmin.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "finmaxmin", "30"))
        finmaxsec.Value = CDec(INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "finmaxsec", "0"))
        ' The key usefxj feeds the useheight box, so key and control names differ here. The
        ' remaining flags are read under keys spelled like their controls in lower case.
        useheight.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "usefxj", "False")
        useaircombat.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "useaircombat", "False")
        useALES.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "useales", "False")
        useaircombatww1.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "useaircombatww1", "False")
        useF3K.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "usef3k", "False")
        faif5jzero.Checked = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", vybranakat.Text, "faif5jzero", "False")

        ' Hides GroupBox10 on every category load, whatever its earlier state. This line is
        ' reached only if none of the conversions above threw.
        GroupBox10.Visible = False
    End Sub

End Class
