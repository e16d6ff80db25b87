' Edits competition category settings and, when closed, rebuilds the category list on the
' nova_soutez form from the stored values. On load, the form forces the cs-CZ culture with a comma
' decimal separator. It then runs firstload and loadlanguage, and the latter fills the captions
' from the lng_ fields of loader. On closing, the list in nova_soutez is filled by reading keys
' cat1 through cat20 of the categoryeditor section in definice_pravidel.ini in the startup folder.
' That list therefore shows what the file holds at the moment the form closes.
Partial Public Class categoryeditor
    Inherits System.Windows.Forms.Form

    Private Sub categoryeditor_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing first stops each close from appending the categories again on top of those
        ' added by an earlier close.
        nova_soutez.volbakategorie.Items.Clear()
        Dim valueread As String
        ' Key numbering starts at 1, and the loop always reads exactly twenty keys, cat1 to cat20,
        ' however many are actually present.
        Dim a As Integer = 1
        Do
            ' The path is rebuilt on every pass from loader.startuppath and loader.fileseparator.
            ' The empty default makes a missing key indistinguishable from one stored as empty.
            valueread = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat" & a, "")
            ' Empty slots are skipped rather than ending the loop, so gaps are allowed. With cat1
            ' = A, cat2 missing and cat3 = B, the list becomes A, B, and A is then selected.
            If valueread <> "" Then
                nova_soutez.volbakategorie.Items.Add(valueread)
            End If
            a = a + 1
        Loop Until a > 20
        ' With every category deleted the list stays empty and nothing is selected.
        If nova_soutez.volbakategorie.Items.Count > 0 Then nova_soutez.volbakategorie.SelectedIndex = 0
    End Sub

    Private Sub categoryeditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' *************************nastaveni programu techniky, ktera uz se nepouziva -> jde na CultureInfo
        Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("cs-CZ")
        ' Setting the separator explicitly keeps the comma even when the user's Windows settings
        ' override it for cs-CZ. The CultureInfo constructor applies user overrides when the name
        ' matches the user's current culture.
        System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator = ","
        ' ******************** jazykova verze
        firstload()
        loadlanguage()
    End Sub

    ''' <summary>
    ''' Copies strings from loader's lng_ fields into control captions. Nothing here chooses the
    ''' language, so those fields must already hold the wanted texts when the form loads.
    ''' </summary>
    Private Sub loadlanguage()
        GroupBox1.Text = loader.lng_category
        Label3.Text = loader.lng_pointsper
        Label4.Text = loader.lng_sec
        ' The final and let variants of penalty groups 1 and 2 each receive the same nine
        ' captions, so a new penalty control needs its text set in all four blocks.
        penalizace1_final_konec.Text = loader.lng_penalisationto
        penalizace1_final_zacatek.Text = loader.lng_penalisationfrom
        penalizace1_final_vynulovatvse.Text = loader.lng_penalisationclearall
        penalizace1_final_vynulovatpristani.Text = loader.lng_penalisationclearland
        penalizace1_final_vynulovatletovycas.Text = loader.lng_penalisationcleartime
        penalizace1_final_odecistzavterinu.Text = loader.lng_penalisationsec
        penalizace1_final_odecistzpristani.Text = loader.lng_penalisationlan
        penalizace1_final_odecistzsouctu.Text = loader.lng_penalisationall
        penalizace1_final_odecistzvterin.Text = loader.lng_penalisationtime
        penalizace2_final_konec.Text = loader.lng_penalisationto
        penalizace2_final_zacatek.Text = loader.lng_penalisationfrom
        penalizace2_final_vynulovatvse.Text = loader.lng_penalisationclearall
        penalizace2_final_vynulovatpristani.Text = loader.lng_penalisationclearland
        penalizace2_final_vynulovatletovycas.Text = loader.lng_penalisationcleartime
        penalizace2_final_odecistzavterinu.Text = loader.lng_penalisationsec
        penalizace2_final_odecistzpristani.Text = loader.lng_penalisationlan
        penalizace2_final_odecistzsouctu.Text = loader.lng_penalisationall
        penalizace2_final_odecistzvterin.Text = loader.lng_penalisationtime
        penalizace1_let_konec.Text = loader.lng_penalisationto
        penalizace1_let_zacatek.Text = loader.lng_penalisationfrom
        penalizace1_let_vynulovatvse.Text = loader.lng_penalisationclearall
        penalizace1_let_vynulovatpristani.Text = loader.lng_penalisationclearland
        penalizace1_let_vynulovatletovycas.Text = loader.lng_penalisationcleartime
        penalizace1_let_odecistzavterinu.Text = loader.lng_penalisationsec
        penalizace1_let_odecistzpristani.Text = loader.lng_penalisationlan
        penalizace1_let_odecistzsouctu.Text = loader.lng_penalisationall
        penalizace1_let_odecistzvterin.Text = loader.lng_penalisationtime
        penalizace2_let_konec.Text = loader.lng_penalisationto
        penalizace2_let_zacatek.Text = loader.lng_penalisationfrom
        penalizace2_let_vynulovatvse.Text = loader.lng_penalisationclearall
        penalizace2_let_vynulovatpristani.Text = loader.lng_penalisationclearland
        penalizace2_let_vynulovatletovycas.Text = loader.lng_penalisationcleartime
        penalizace2_let_odecistzavterinu.Text = loader.lng_penalisationsec
        penalizace2_let_odecistzpristani.Text = loader.lng_penalisationlan
        penalizace2_let_odecistzsouctu.Text = loader.lng_penalisationall
        penalizace2_let_odecistzvterin.Text = loader.lng_penalisationtime
        zapis_score_pristani.Text = loader.lng_savelandpoints
        ' Button1 and Button6 share the lng_site caption and are distinguished only by the
        ' appended page numbers 2 and 1.
        Button1.Text = loader.lng_site & " 2"
        Button3.Text = loader.lng_checkit
        Button4.Text = loader.lng_save
        Button5.Text = loader.lng_del
        Label2.Text = loader.lng_landpointsinfo
        GroupBox9.Text = loader.lng_basicrounds
        GroupBox8.Text = loader.lng_finalrounds
        GroupBox4.Text = loader.lng_basicrounds
        GroupBox14.Text = loader.lng_finalrounds
        Label19.Text = loader.lng_delworst
        Label20.Text = loader.lng_delbest
        Label21.Text = loader.lng_delworst
        Label22.Text = loader.lng_delbest
        Label18.Text = loader.lng_roundres
        Label24.Text = loader.lng_finalbonus
        GroupBox38.Text = loader.lng_pointsandrecount
        GroupBox_podrobnenastaveni.Text = loader.lng_faiheightsetings
        Label60.Text = loader.lng_rounds
        Label61.Text = loader.lng_completeres
        Label63.Text = loader.lng_offheight
        Label64.Text = loader.lng_pointup
        Label65.Text = loader.lng_pointdown
        Label66.Text = loader.lng_countlike
        GroupBox28.Text = loader.lng_rotta
        GroupBox6.Text = loader.lng_mp3
        Label15.Text = loader.lng_timeuse
        GroupBox7.Text = loader.lng_timerules
        Label14.Text = loader.lng_pauseround
        Label1.Text = loader.lng_rndgrppause
        Label23.Text = loader.lng_1ststart
        Label16.Text = loader.lng_eatpause
        CheckBoxR3.Text = loader.lng_reversetime
        Label46.Text = loader.lng_preparationtime
        Label68.Text = loader.lng_last10sec
        Label71.Text = loader.lng_duratiobasic
        Label72.Text = loader.lng_durationfinal
        Label1031.Text = loader.lng_rotationmatrix
        Label1032.Text = loader.lng_frstlast
        Label1000.Text = loader.lng_grpatt
        Label27.Text = loader.lng_recall1000
        Label40.Text = loader.lng_incase1
        Label43.Text = loader.lng_mp3base
        Label44.Text = loader.lng_mp3final
        CheckBoxR1.Text = loader.lng_autosave
        CheckBoxR2.Text = loader.lng_checklic
        GroupBox46.Text = loader.lng_others
        basemaxtime.Text = loader.lng_maxwritabletimebasic
        finalmaxtime.Text = loader.lng_maxwritabletimebasic
        Button6.Text = loader.lng_site & " 1"
        ' The red, orange and green threshold captions are set twice: once for the z_ controls and
        ' once for the matching f_ controls, from the same three strings.
        z_cervenaodvteriny.Text = loader.lng_redfrom
        z_oranzovaodvteriny.Text = loader.lng_orangefrom
        z_zelenaodvteriny.Text = loader.lng_greenfrom
        f_cervenaodvteriny.Text = loader.lng_redfrom
        f_oranzovaodvteriny.Text = loader.lng_orangefrom
        f_zelenaodvteriny.Text = loader.lng_greenfrom
    End Sub

End Class
