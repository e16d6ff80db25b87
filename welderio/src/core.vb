''' <summary>
''' The contest window. It opens the contest file loader_loaddir\loader_soutezname.xml, lists its
''' competitors and shows its settings. The results, print and clock parts live in the
''' core.vysledky*, core.tisk* and core.hodiny* files.
''' </summary>
Public Class core

    ''' <summary>
    ''' One competitor, the children of a /sorgdata/uzivatel element. Results: Z = base round,
    ''' F = final flight, P = penalty points, _opravny = re-flight; "///" means no result.
    ''' </summary>
    Public Structure zavodnik
        ''' <summary>Element id; 0 marks an empty slot.</summary>
        Public id As Integer
        ''' <summary>
        ''' The list box shows this name, and najdi_uzivatele_dle_listboxjmena matches on it, so
        ''' when two competitors share a name every lookup returns the one that comes first in file
        ''' order.
        ''' </summary>
        Public jmeno As String
        Public klub As String
        Public stat As String
        Public licencenat As String
        Public licencefai As String
        Public faiid As String
        Public email As String
        ''' <summary>Element model.</summary>
        Public jmenomodelu As String
        Public motor As String
        Public vaha As String
        Public rozpeti As String
        Public baterie As String
        ''' <summary>
        ''' The default is "2,4 GHz", and loading then sets both channels to "00". A record with no
        ''' frekvence element, or an empty one, therefore ends up with channels "00" and not the
        ''' default kanal "333".
        ''' </summary>
        Public frekvence As String
        Public kanal As String
        ''' <summary>
        ''' When this is empty after loading and the frequency is not "2,4 GHz", it takes the value
        ''' of kanal. Example: frekvence "35 MHz", kanal "61", no kanal2 gives kanal2 "61".
        ''' </summary>
        Public kanal2 As String
        Public kanalps As String
        ''' <summary>
        ''' Kept as text, with "False" as the default. It is not converted to Boolean on load.
        ''' </summary>
        Public zaplaceno As String
        Public veskupine As String
        ''' <summary>Age category: 0 senior, 1 junior, 2 pupil.</summary>
        Public kategorie As Integer
        ''' <summary>
        ''' Base rounds 1..10, one field each, kept as strings so that "///" can stand for a round
        ''' without a result. The reader maps element vysledek_zN to vysledek_ZN.
        ''' </summary>
        Public vysledek_Z1 As String
        Public vysledek_Z2 As String
        Public vysledek_Z3 As String
        Public vysledek_Z4 As String
        Public vysledek_Z5 As String
        Public vysledek_Z6 As String
        Public vysledek_Z7 As String
        Public vysledek_Z8 As String
        Public vysledek_Z9 As String
        Public vysledek_Z10 As String
        Public vysledek_Z1_opravny As String
        Public vysledek_Z2_opravny As String
        Public vysledek_Z3_opravny As String
        Public vysledek_Z4_opravny As String
        Public vysledek_Z5_opravny As String
        Public vysledek_Z6_opravny As String
        Public vysledek_Z7_opravny As String
        Public vysledek_Z8_opravny As String
        Public vysledek_Z9_opravny As String
        Public vysledek_Z10_opravny As String
        ''' <summary>
        ''' Penalty text for base round N and for its re-flight, with "0" as the default and not
        ''' "///".
        ''' </summary>
        Public vysledek_PZ1 As String
        Public vysledek_PZ2 As String
        Public vysledek_PZ3 As String
        Public vysledek_PZ4 As String
        Public vysledek_PZ5 As String
        Public vysledek_PZ6 As String
        Public vysledek_PZ7 As String
        Public vysledek_PZ8 As String
        Public vysledek_PZ9 As String
        Public vysledek_PZ10 As String
        Public vysledek_PZ1_opravny As String
        Public vysledek_PZ2_opravny As String
        Public vysledek_PZ3_opravny As String
        Public vysledek_PZ4_opravny As String
        Public vysledek_PZ5_opravny As String
        Public vysledek_PZ6_opravny As String
        Public vysledek_PZ7_opravny As String
        Public vysledek_PZ8_opravny As String
        Public vysledek_PZ9_opravny As String
        Public vysledek_PZ10_opravny As String
        ''' <summary>
        ''' The three final flights, matching the at most three final flights offered in
        ''' volbafinale.
        ''' </summary>
        Public vysledek_F1 As String
        Public vysledek_F2 As String
        Public vysledek_F3 As String
        Public vysledek_F1_opravny As String
        Public vysledek_F2_opravny As String
        Public vysledek_F3_opravny As String
        ''' <summary>
        ''' Penalty text for final flight N and for its re-flight, with "0" as the default.
        ''' </summary>
        Public vysledek_PF1 As String
        Public vysledek_PF2 As String
        Public vysledek_PF3 As String
        Public vysledek_PF1_opravny As String
        Public vysledek_PF2_opravny As String
        Public vysledek_PF3_opravny As String
    End Structure

    ''' <summary>Competitors in file order; slots beyond the last one keep id 0.</summary>
    Public uzivatel(1000) As zavodnik
    ''' <summary>The open contest file (root sorgdata).</summary>
    Public actual_contest_xml As New Xml.XmlDocument
    ''' <summary>
    ''' The full path loader_loaddir + separator + loader_soutezname + ".xml", set in core_Load.
    ''' Both load_zavodniku_XML_click and savedoXML read and write this one file.
    ''' </summary>
    Public contest_xml_name As String = ""
    ''' <summary>The contest folder.</summary>
    Public path_save As String = ""
    ''' <summary>True once a contest is loaded; save_nastaveni writes nothing before.</summary>
    Public nastartovano As Boolean = False
    ''' <summary>Set when the entry list changed, so the draw must be made again.</summary>
    Public je_treba_znova_rozlosovat As Boolean = False
    ''' <summary>
    ''' Read from the data element of the same name, with no default_data.ini fallback, so a missing
    ''' element gives "".
    ''' </summary>
    Public identifikator As String = ""
    Public desc As String = ""
    ''' <summary>Bonus points separated by ";" or ",".</summary>
    Public bonuspoints As String = ""
    ''' <summary>
    ''' Kept as the raw element text, "False" when missing. load_nastaveni passes no INI key, so
    ''' default_data.ini never supplies these.
    ''' </summary>
    Public zamceno1 As String = "False"
    Public zamceno2 As String = "False"
    ''' <summary>The longest time that can be entered, base rounds and final (min, s).</summary>
    Public basemaxmin As Decimal = 30
    Public basemaxsec As Decimal = 0
    ''' <summary>
    ''' The final-flight limit, loaded from finmaxmin/finmaxsec in the same way as the base-round
    ''' pair.
    ''' </summary>
    Public finmaxmin As Decimal = 30
    Public finmaxsec As Decimal = 0
    ''' <summary>The twelve F3K tasks at 1..12; an F3K round stores the list position (index - 1).</summary>
    Public f3ktasknames() As String = {"", "Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)"}
    ''' <summary>The task name of round 1..10, from letovaulohakola_N.</summary>
    Public nazvyletovychuloh(10) As String

    ''' <summary>
    ''' Each setup call builds the controls of one part of the window. All of them must run before
    ''' core_Load, whose steps fill and select those controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        InitializeComponentHodiny()
        InitializeComponentVysledky()
        InitializeComponentTisk()
    End Sub

    ''' <summary>
    ''' The per-category defaults file in the program folder. Its sections are named by category
    ''' text, as selected in volbakategorie.
    ''' </summary>
    Private Function default_data() As String
        Return loader.startuppath & loader.fileseparator & "default_data.ini"
    End Function

    ''' <summary>
    ''' The order of steps matters. The lists must exist before load_nastaveni selects positions in
    ''' them. The contest file is read into actual_contest_xml by load_zavodniku_XML_click before
    ''' load_nastaveni queries that document. nastartovano goes True last, so save_nastaveni writes
    ''' nothing while controls are being filled.
    ''' </summary>
    Private Sub core_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        path_save = loader.loader_loaddir
        contest_xml_name = loader.loader_loaddir & loader.fileseparator & loader.loader_soutezname & ".xml"
        naplnseznamy()
        ' Selects the first competitor, if there is one.
        load_zavodniku_XML_click(0)
        load_nastaveni()
        load_hodiny()
        nastartovano = True
    End Sub

    ''' <summary>
    ''' Closing the contest window brings the loader window back.
    ''' </summary>
    Private Sub core_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        loader.Show()
    End Sub

    ''' <summary>
    ''' Fills the settings lists with the same items in the same order as the category editor, so a
    ''' stored index means the same in both. The lists with fixed numbers are filled in the designer.
    ''' </summary>
    Private Sub naplnseznamy()
        ' Category names come from keys cat1..cat20 of the categoryeditor section. Empty keys are
        ' skipped and do not leave gaps. load_nastaveni selects the category by its text and not
        ' its position.
        volbakategorie.Items.Clear()
        For i As Integer = 1 To 20
            Dim kat As String = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat" & i, "")
            If kat <> "" Then volbakategorie.Items.Add(kat)
        Next
        ' Each list's item order defines what a stored position means. Example: usemp3 position 0
        ' is "no" and 1 is "yes". Inserting or reordering items changes the meaning of positions
        ' already saved in contest files.
        naplnseznam(usemp3, loader.lng_no, loader.lng_yes)
        naplnseznam(casovenastaveni, loader.lng_usetimeorg, loader.lng_dontusetimeorg)
        ' Position i stands for i+1 starting points. The fallback "1" in load_nastaveni therefore
        ' selects two starting points when neither the file nor default_data.ini gives a value.
        naplnseznam(volbastartovistzakl, loader.lng_1sp, loader.lng_2sp, loader.lng_3sp, loader.lng_4sp, loader.lng_5sp, loader.lng_6sp, loader.lng_7sp, loader.lng_8sp, loader.lng_9sp, loader.lng_10sp, loader.lng_11sp, loader.lng_12sp, loader.lng_13sp, loader.lng_14sp, loader.lng_15sp)
        naplnseznam(volbastartovistfinale, loader.lng_1sp, loader.lng_2sp, loader.lng_3sp, loader.lng_4sp, loader.lng_5sp, loader.lng_6sp, loader.lng_7sp, loader.lng_8sp, loader.lng_9sp, loader.lng_10sp, loader.lng_11sp, loader.lng_12sp, loader.lng_13sp, loader.lng_14sp, loader.lng_15sp)
        ' Ten items, for 1..10 rounds, matching the ten base-round result fields. Position i means
        ' i+1 rounds.
        naplnseznam(volbakol, loader.lng_1br, loader.lng_2br, loader.lng_3br, loader.lng_4br, loader.lng_5br, loader.lng_6br, loader.lng_7br, loader.lng_8br, loader.lng_9br, loader.lng_10br)
        ' Position 0 deletes nothing; positions 1..4 delete one to four results.
        naplnseznam(volbasmazatpoorvzakl, loader.lng_nothing, loader.lng_1rsl, loader.lng_2rsl, loader.lng_3rsl, loader.lng_4rsl)
        naplnseznam(volbasmazatgoodvzakl, loader.lng_nothing, loader.lng_1rsl, loader.lng_2rsl, loader.lng_3rsl, loader.lng_4rsl)
        ' The final allows at most one deleted result, so only positions 0 and 1 exist.
        naplnseznam(volbasmazatpoorvfin, loader.lng_nothing, loader.lng_1rsl)
        naplnseznam(volbasmazatgoodvfin, loader.lng_nothing, loader.lng_1rsl)
        naplnseznam(ComboBox_prepocitavatna1000, loader.lng_yes, loader.lng_no)
        naplnseznam(ComboBox_prepna1000celkove, loader.lng_yes, loader.lng_no)
        ' Position 0 is no final; positions 1..3 are one to three final flights.
        naplnseznam(volbafinale, loader.lng_nofinal, loader.lng_1ff, loader.lng_2ff, loader.lng_3ff)
        ' Eight draw styles; position 6 keeps the draw unchanged.
        naplnseznam(styllosovani, loader.lng_rotmat1uhl, loader.lng_rotmat2rndm, loader.lng_rotmat3hor, loader.lng_rotmat4vert, loader.lng_rotmat5hormove, loader.lng_rotmat6vertmove, loader.lng_nochange, loader.lng_rotmat7intel)
        naplnseznam(prvniposlednibox, loader.lng_nodef, loader.lng_def)
        naplnseznam(skupinovevztahy, loader.lng_nocase, loader.lng_membersyes, loader.lng_membersno)
        ' Fifteen items: position 0 for no tie rule, then 1..14.
        naplnseznam(ComboBox_shodabodu1, loader.lng_membersnocase, loader.lng_ds1, loader.lng_ds2, loader.lng_ds3, loader.lng_ds4, loader.lng_ds5, loader.lng_ds6, loader.lng_ds7, loader.lng_ds8, loader.lng_ds9, loader.lng_ds10, loader.lng_ds11, loader.lng_ds12, loader.lng_ds13, loader.lng_ds14)
        naplnseznam(ComboBox_shodabodu2, loader.lng_membersnocase, loader.lng_ds1, loader.lng_ds2, loader.lng_ds3, loader.lng_ds4, loader.lng_ds5, loader.lng_ds6, loader.lng_ds7, loader.lng_ds8, loader.lng_ds9, loader.lng_ds10, loader.lng_ds11, loader.lng_ds12, loader.lng_ds13, loader.lng_ds14)
        naplnseznam(ComboBox_pricitatpremie, loader.lng_no, loader.lng_yes)
        naplnseznam(fxj_pocitatdlestylu, loader.lng_faicountfrom0, loader.lng_faicountfromheight)
        ' Only the file name is listed; the sound folders sit beside the program.
        naplnseznam(ComboBox_mp3_1, mp3soubory("sounds"))
        naplnseznam(ComboBox_mp3_2, mp3soubory("sounds"))
        naplnseznam(ComboBox_mp3_3, mp3soubory("sounds\last10sec"))
        naplnseznam(ComboBox_mp3_4, mp3soubory("sounds\preparationtime"))
    End Sub

    ''' <summary>
    ''' Clearing first means a repeated call does not duplicate items. Because of ParamArray, an
    ''' existing String() such as the result of mp3soubory is passed as the item array itself.
    ''' </summary>
    Private Sub naplnseznam(ByVal seznam As ComboBox, ByVal ParamArray polozky() As String)
        seznam.Items.Clear()
        seznam.Items.AddRange(polozky)
    End Sub

    Private Function mp3soubory(ByVal slozka As String) As String()
        ' slozka is appended to startuppath exactly as given.
        Dim adresar As New IO.DirectoryInfo(loader.startuppath & slozka)
        ' A missing folder yields an empty list rather than an exception.
        If Not adresar.Exists Then Return New String() {}
        ' GetFiles without a search option looks only in the folder itself, so the mp3 files in
        ' sounds\last10sec and sounds\preparationtime are not listed for "sounds".
        Return adresar.GetFiles("*.mp3").Select(Function(f) f.Name).ToArray()
    End Function

    ''' <summary>
    ''' Text of sorgdata/data/prvek. A missing or empty element gives the value of klic in the
    ''' category's section of default_data.ini, or vychozi.
    ''' </summary>
    Private Function nastaveni(ByVal prvek As String, ByVal klic As String, ByVal vychozi As String) As String
        ' The path is relative to the document, so sorgdata must be the root element.
        Dim n As Xml.XmlNode = actual_contest_xml.SelectSingleNode("sorgdata/data/" & prvek)
        ' Empty text counts as missing, so an element left blank falls back to the defaults just
        ' like one that is absent.
        If n IsNot Nothing AndAlso n.InnerText <> "" Then Return n.InnerText
        ' An empty klic skips the defaults file and returns vychozi directly.
        If klic = "" Then Return vychozi
        ' The section is the selected category. Example: with no kola element and kola=4 in that
        ' category's section, the result is "4", which load_nastaveni turns into volbakol position
        ' 4, i.e. five rounds. This is why the category must be selected before any other setting
        ' is read.
        Return INIAccess.INIRead(default_data(), CStr(volbakategorie.SelectedItem), klic, vychozi)
    End Function

    ''' <summary>
    ''' The inverse of savovaci_form_nastaveni.save_nastaveni: every sorgdata/data element into its
    ''' control or field. Lists store the position, check boxes "True"/"False".
    ''' </summary>
    Public Sub load_nastaveni()
        ' Clears the previous contest's category before the stored one is matched by text.
        volbakategorie.SelectedIndex = -1
        ' typ has no INI key, because the category itself names the defaults section.
        volbakategorie.SelectedItem = nastaveni("typ", "", "")
        identifikator = nastaveni("identifikator", "", "")
        desc = nastaveni("desc", "", "")
        ' Positions are parsed with CInt. A non-numeric value throws, and so does a number outside
        ' the list's item range.
        volbakol.SelectedIndex = CInt(nastaveni("kola", "kola", "1"))
        volbastartovistfinale.SelectedIndex = CInt(nastaveni("startovistfinale", "startovistfinale", "1"))
        volbastartovistzakl.SelectedIndex = CInt(nastaveni("startovist", "startovist", "1"))
        styllosovani.SelectedIndex = CInt(nastaveni("styllosovani", "styllosovani", "1"))
        prvniposlednibox.SelectedIndex = CInt(nastaveni("prvniposledni", "prvniposledni", "1"))
        skupinovevztahy.SelectedIndex = CInt(nastaveni("skupinovevztahy", "skupinovevztahy", "1"))
        volbasmazatpoorvzakl.SelectedIndex = CInt(nastaveni("zakl_spatne_smazat", "zakl_spatne_smazat", "1"))
        volbasmazatgoodvzakl.SelectedIndex = CInt(nastaveni("zakl_dobre_smazat", "zakl_dobre_smazat", "1"))
        volbafinale.SelectedIndex = CInt(nastaveni("finale", "finale", "1"))
        volbasmazatpoorvfin.SelectedIndex = CInt(nastaveni("fin_spatne_smazat", "fin_spatne_smazat", "1"))
        volbasmazatgoodvfin.SelectedIndex = CInt(nastaveni("fin_dobre_smazat", "fin_dobre_smazat", "1"))
        obed_pokole.SelectedIndex = CInt(nastaveni("obed_pokole", "obed_pokole", "0"))
        obed_minut.SelectedIndex = CInt(nastaveni("obed_minut", "obed_minut", "0"))
        ComboBox_pricitatpremie.SelectedIndex = CInt(nastaveni("pricitatpremie", "pricitatpremie", "0"))
        ' The list is filled in the designer. The fallback "2" selects its third item.
        ComboBox_zaokrouhlovatna.SelectedIndex = CInt(nastaveni("zaokrouhlovatna", "zaokrouhlovatna", "2"))
        ComboBox_prepocitavatna1000.SelectedIndex = CInt(nastaveni("prepocitavatna1000", "prepocitavatna1000", "0"))
        ComboBox_prepna1000celkove.SelectedIndex = CInt(nastaveni("prepocitavatna1000celkove", "prepocitavatna1000celkove", "0"))
        ComboBox_shodabodu1.SelectedIndex = CInt(nastaveni("shodabodu1", "shodabodu1", "0"))
        ComboBox_shodabodu2.SelectedIndex = CInt(nastaveni("shodabodu2", "shodabodu2", "0"))
        ' These lists are selected by file name, so the stored value must be one of the names
        ' mp3soubory listed for that folder.
        ComboBox_mp3_1.SelectedItem = nastaveni("mp3_1", "mp3_1", "0")
        ComboBox_mp3_2.SelectedItem = nastaveni("mp3_2", "mp3_2", "0")
        ComboBox_mp3_3.SelectedItem = nastaveni("mp3_3", "mp3_3", "0")
        ComboBox_mp3_4.SelectedItem = nastaveni("mp3_4", "mp3_4", "0")
        ' Stored as "True"/"False" and converted with CBool. There is no INI fallback.
        variabilnikonce.Checked = CBool(nastaveni("variabilnikonce", "", "False"))
        ' Assigning a NumericUpDown a value outside its Minimum..Maximum throws
        ' ArgumentOutOfRangeException.
        last10basem.Value = CDec(nastaveni("last10basem", "last10basem", "0"))
        last10bases.Value = CDec(nastaveni("last10bases", "last10bases", "0"))
        last10finm.Value = CDec(nastaveni("last10finm", "last10finm", "0"))
        last10fins.Value = CDec(nastaveni("last10fins", "last10fins", "0"))
        bonuspoints = nastaveni("bonuspoints", "bonuspoints", "")
        ' Thirteen boxes, TextBox21..TextBox33, each stored under an element of the same name.
        ' They are looked up by name among TabPage3's direct controls, so renaming a box or moving
        ' it into a container breaks this line.
        For i As Integer = 21 To 33
            TabPage3.Controls("TextBox" & i).Text = nastaveni("TextBox" & i, "", "")
        Next
        casovenastaveni.SelectedIndex = CInt(nastaveni("cas", "cas", "1"))
        pauzameziskupinama.SelectedIndex = CInt(nastaveni("pauza", "pauza", "1"))
        pauzamezikolama.SelectedIndex = CInt(nastaveni("pauzamezikolama", "pauzamezikolama", "0"))
        ComboBoxHOD.SelectedIndex = CInt(nastaveni("hod", "hod", "1"))
        ComboBoxMIN.SelectedIndex = CInt(nastaveni("min", "min", "1"))
        usemp3.SelectedIndex = CInt(nastaveni("usemp3", "usemp3", "0"))
        zamceno1 = nastaveni("zamceno1", "", "False")
        zamceno2 = nastaveni("zamceno2", "", "False")
        ' CBool accepts "1" as well as "True"/"False", so these boxes are checked unless the file
        ' or the defaults say otherwise.
        CheckBoxR1.Checked = CBool(nastaveni("aut-save", "aut-save", "1"))
        CheckBoxR2.Checked = CBool(nastaveni("lic-check", "lic-check", "1"))
        reversetime.Checked = CBool(nastaveni("reversetime", "reversetime", "1"))
        rseadress.Text = nastaveni("RSEadress", "", "")
        faif5jzero.Checked = CBool(nastaveni("faif5jzero", "faif5jzero", "False"))
        fxj_vypinaci.Value = CDec(nastaveni("fxjvypinaci", "fxjvypinaci", "150"))
        fxj_nad.Value = CDec(nastaveni("fxjnad", "fxjnad", "3"))
        ' CDec parses with the current culture's number format, so the comma is read as that
        ' culture defines it.
        fxj_pod.Value = CDec(nastaveni("fxjpod", "fxjpod", "0,5"))
        fxj_pocitatdlestylu.SelectedIndex = CInt(nastaveni("fxjstyl", "fxjstyl", "0"))
        ' These limits go into fields, not controls, for the parts of the window that take entered
        ' times.
        basemaxmin = CDec(nastaveni("basemaxmin", "basemaxmin", "30"))
        basemaxsec = CDec(nastaveni("basemaxsec", "basemaxsec", "0"))
        finmaxmin = CDec(nastaveni("finmaxmin", "finmaxmin", "30"))
        finmaxsec = CDec(nastaveni("finmaxsec", "finmaxsec", "0"))
        ' F3K rounds store a position in f3ktasknames (-1 = none), the others the task text.
        For i As Integer = 1 To 10
            nazvyletovychuloh(i) = nastaveni("letovaulohakola_" & i, "", "")
            ' Runs after the category is set, since isF3K reads its section. Example: stored "0"
            ' gives CInt 0 + 1 = 1, which is "Task A ..."; stored "-1" gives index 0, the empty
            ' name. Only stored values from -1 to 11 index the array.
            If isF3K() AndAlso nazvyletovychuloh(i) <> "" Then nazvyletovychuloh(i) = f3ktasknames(CInt(nazvyletovychuloh(i)) + 1)
        Next
    End Sub

    Private Function kategorie_ma(ByVal klic As String) As Boolean
        ' True only when the value is exactly "True"; a missing key reads as "False".
        Return INIAccess.INIRead(default_data(), CStr(volbakategorie.SelectedItem), klic, "False") = "True"
    End Function

    ''' <summary>The contest's category is set up as F3K (usef3k in default_data.ini).</summary>
    Public Function isF3K() As Boolean
        Return kategorie_ma("usef3k")
    End Function

    Public Function isAIRCOMBAT_WW1() As Boolean
        ' WW1 uses the key useaircombatww1.
        Return kategorie_ma("useaircombatww1")
    End Function

    Public Function isAIRCOMBAT_WW2() As Boolean
        ' WW2 uses the key useaircombat, without a suffix.
        Return kategorie_ma("useaircombat")
    End Function

    ''' <summary>
    ''' Builds the record of defaults that every slot starts from. Its id of 0 keeps the slot out of
    ''' the competitor list. Being a Structure, each call returns a separate value, so slots share
    ''' nothing.
    ''' </summary>
    Private Function prazdny_zavodnik() As zavodnik
        Dim z As zavodnik
        z.id = 0
        z.jmeno = ""
        z.klub = ""
        z.stat = ""
        z.licencenat = ""
        z.licencefai = ""
        z.faiid = ""
        z.email = ""
        z.jmenomodelu = ""
        z.motor = ""
        z.vaha = ""
        z.rozpeti = ""
        z.baterie = ""
        z.frekvence = "2,4 GHz"
        ' Survives loading only when the frequency is not "2,4 GHz" and the file has no kanal
        ' element.
        z.kanal = "333"
        z.kanal2 = ""
        z.kanalps = "0"
        z.zaplaceno = "False"
        z.veskupine = "0"
        z.kategorie = 0
        z.vysledek_Z1 = "///"
        z.vysledek_Z2 = "///"
        z.vysledek_Z3 = "///"
        z.vysledek_Z4 = "///"
        z.vysledek_Z5 = "///"
        z.vysledek_Z6 = "///"
        z.vysledek_Z7 = "///"
        z.vysledek_Z8 = "///"
        z.vysledek_Z9 = "///"
        z.vysledek_Z10 = "///"
        z.vysledek_Z1_opravny = "///"
        z.vysledek_Z2_opravny = "///"
        z.vysledek_Z3_opravny = "///"
        z.vysledek_Z4_opravny = "///"
        z.vysledek_Z5_opravny = "///"
        z.vysledek_Z6_opravny = "///"
        z.vysledek_Z7_opravny = "///"
        z.vysledek_Z8_opravny = "///"
        z.vysledek_Z9_opravny = "///"
        z.vysledek_Z10_opravny = "///"
        z.vysledek_PZ1 = "0"
        z.vysledek_PZ2 = "0"
        z.vysledek_PZ3 = "0"
        z.vysledek_PZ4 = "0"
        z.vysledek_PZ5 = "0"
        z.vysledek_PZ6 = "0"
        z.vysledek_PZ7 = "0"
        z.vysledek_PZ8 = "0"
        z.vysledek_PZ9 = "0"
        z.vysledek_PZ10 = "0"
        z.vysledek_PZ1_opravny = "0"
        z.vysledek_PZ2_opravny = "0"
        z.vysledek_PZ3_opravny = "0"
        z.vysledek_PZ4_opravny = "0"
        z.vysledek_PZ5_opravny = "0"
        z.vysledek_PZ6_opravny = "0"
        z.vysledek_PZ7_opravny = "0"
        z.vysledek_PZ8_opravny = "0"
        z.vysledek_PZ9_opravny = "0"
        z.vysledek_PZ10_opravny = "0"
        z.vysledek_F1 = "///"
        z.vysledek_F2 = "///"
        z.vysledek_F3 = "///"
        z.vysledek_F1_opravny = "///"
        z.vysledek_F2_opravny = "///"
        z.vysledek_F3_opravny = "///"
        z.vysledek_PF1 = "0"
        z.vysledek_PF2 = "0"
        z.vysledek_PF3 = "0"
        z.vysledek_PF1_opravny = "0"
        z.vysledek_PF2_opravny = "0"
        z.vysledek_PF3_opravny = "0"
        Return z
    End Function

    ''' <summary>
    ''' Reads the contest file again from disk (nova_soutez's include mode changes it through a
    ''' document of its own), fills uzivatel() in file order with the defaults nova_soutez applies
    ''' to missing or empty elements, lists the names and selects row index.
    ''' </summary>
    Public Sub load_zavodniku_XML_click(ByVal index As Integer)
        ' Reloading replaces the whole in-memory document, discarding any savedoXML changes made
        ' with ulozit False that were not yet written. A missing or malformed file throws here.
        actual_contest_xml.Load(contest_xml_name)
        ' uzivatel(1000) has 1001 slots, indices 0..1000, and every one is reset so no competitor
        ' from an earlier load remains.
        For i As Integer = 0 To uzivatel.Length - 1
            uzivatel(i) = prazdny_zavodnik()
        Next
        Dim ii As Integer = 0
        ' Records fill slots 0, 1, 2... in document order. A file with more than 1001 uzivatel
        ' elements would index past the array.
        For Each zaznam As Xml.XmlNode In actual_contest_xml.SelectNodes("/sorgdata/uzivatel")
            ' Starting kanal2 empty lets the check after the loop tell that no kanal2 value was
            ' given.
            uzivatel(ii).kanal2 = ""
            For Each uzel As Xml.XmlNode In zaznam.ChildNodes
                ' Empty elements are skipped so the defaults stay. Element names are matched
                ' exactly and in lower case; any other name is ignored.
                If uzel.InnerText = "" Then Continue For
                Select Case uzel.Name
                    ' Parsed with CInt, so a non-numeric id throws. An id of 0 or less keeps the
                    ' competitor out of the list.
                    Case "id" : uzivatel(ii).id = CInt(uzel.InnerText)
                    Case "jmeno" : uzivatel(ii).jmeno = uzel.InnerText
                    Case "klub" : uzivatel(ii).klub = uzel.InnerText
                    Case "stat" : uzivatel(ii).stat = uzel.InnerText
                    Case "licencenat" : uzivatel(ii).licencenat = uzel.InnerText
                    Case "licencefai" : uzivatel(ii).licencefai = uzel.InnerText
                    Case "faiid" : uzivatel(ii).faiid = uzel.InnerText
                    Case "email" : uzivatel(ii).email = uzel.InnerText
                    Case "model" : uzivatel(ii).jmenomodelu = uzel.InnerText
                    Case "motor" : uzivatel(ii).motor = uzel.InnerText
                    Case "vaha" : uzivatel(ii).vaha = uzel.InnerText
                    Case "rozpeti" : uzivatel(ii).rozpeti = uzel.InnerText
                    Case "baterie" : uzivatel(ii).baterie = uzel.InnerText
                    Case "frekvence" : uzivatel(ii).frekvence = uzel.InnerText
                    Case "kanal" : uzivatel(ii).kanal = uzel.InnerText
                    Case "kanal2" : uzivatel(ii).kanal2 = uzel.InnerText
                    Case "kanalps" : uzivatel(ii).kanalps = uzel.InnerText
                    Case "zaplaceno" : uzivatel(ii).zaplaceno = uzel.InnerText
                    Case "veskupine" : uzivatel(ii).veskupine = uzel.InnerText
                    ' Parsed with CInt: 0 senior, 1 junior, 2 pupil.
                    Case "kategorie" : uzivatel(ii).kategorie = CInt(uzel.InnerText)
                    Case "vysledek_z1" : uzivatel(ii).vysledek_Z1 = uzel.InnerText
                    Case "vysledek_z2" : uzivatel(ii).vysledek_Z2 = uzel.InnerText
                    Case "vysledek_z3" : uzivatel(ii).vysledek_Z3 = uzel.InnerText
                    Case "vysledek_z4" : uzivatel(ii).vysledek_Z4 = uzel.InnerText
                    Case "vysledek_z5" : uzivatel(ii).vysledek_Z5 = uzel.InnerText
                    Case "vysledek_z6" : uzivatel(ii).vysledek_Z6 = uzel.InnerText
                    Case "vysledek_z7" : uzivatel(ii).vysledek_Z7 = uzel.InnerText
                    Case "vysledek_z8" : uzivatel(ii).vysledek_Z8 = uzel.InnerText
                    Case "vysledek_z9" : uzivatel(ii).vysledek_Z9 = uzel.InnerText
                    Case "vysledek_z10" : uzivatel(ii).vysledek_Z10 = uzel.InnerText
                    Case "vysledek_z1_opravny" : uzivatel(ii).vysledek_Z1_opravny = uzel.InnerText
                    Case "vysledek_z2_opravny" : uzivatel(ii).vysledek_Z2_opravny = uzel.InnerText
                    Case "vysledek_z3_opravny" : uzivatel(ii).vysledek_Z3_opravny = uzel.InnerText
                    Case "vysledek_z4_opravny" : uzivatel(ii).vysledek_Z4_opravny = uzel.InnerText
                    Case "vysledek_z5_opravny" : uzivatel(ii).vysledek_Z5_opravny = uzel.InnerText
                    Case "vysledek_z6_opravny" : uzivatel(ii).vysledek_Z6_opravny = uzel.InnerText
                    Case "vysledek_z7_opravny" : uzivatel(ii).vysledek_Z7_opravny = uzel.InnerText
                    Case "vysledek_z8_opravny" : uzivatel(ii).vysledek_Z8_opravny = uzel.InnerText
                    Case "vysledek_z9_opravny" : uzivatel(ii).vysledek_Z9_opravny = uzel.InnerText
                    Case "vysledek_z10_opravny" : uzivatel(ii).vysledek_Z10_opravny = uzel.InnerText
                    Case "vysledek_pz1" : uzivatel(ii).vysledek_PZ1 = uzel.InnerText
                    Case "vysledek_pz2" : uzivatel(ii).vysledek_PZ2 = uzel.InnerText
                    Case "vysledek_pz3" : uzivatel(ii).vysledek_PZ3 = uzel.InnerText
                    Case "vysledek_pz4" : uzivatel(ii).vysledek_PZ4 = uzel.InnerText
                    Case "vysledek_pz5" : uzivatel(ii).vysledek_PZ5 = uzel.InnerText
                    Case "vysledek_pz6" : uzivatel(ii).vysledek_PZ6 = uzel.InnerText
                    Case "vysledek_pz7" : uzivatel(ii).vysledek_PZ7 = uzel.InnerText
                    Case "vysledek_pz8" : uzivatel(ii).vysledek_PZ8 = uzel.InnerText
                    Case "vysledek_pz9" : uzivatel(ii).vysledek_PZ9 = uzel.InnerText
                    Case "vysledek_pz10" : uzivatel(ii).vysledek_PZ10 = uzel.InnerText
                    Case "vysledek_pz1_opravny" : uzivatel(ii).vysledek_PZ1_opravny = uzel.InnerText
                    Case "vysledek_pz2_opravny" : uzivatel(ii).vysledek_PZ2_opravny = uzel.InnerText
                    Case "vysledek_pz3_opravny" : uzivatel(ii).vysledek_PZ3_opravny = uzel.InnerText
                    Case "vysledek_pz4_opravny" : uzivatel(ii).vysledek_PZ4_opravny = uzel.InnerText
                    Case "vysledek_pz5_opravny" : uzivatel(ii).vysledek_PZ5_opravny = uzel.InnerText
                    Case "vysledek_pz6_opravny" : uzivatel(ii).vysledek_PZ6_opravny = uzel.InnerText
                    Case "vysledek_pz7_opravny" : uzivatel(ii).vysledek_PZ7_opravny = uzel.InnerText
                    Case "vysledek_pz8_opravny" : uzivatel(ii).vysledek_PZ8_opravny = uzel.InnerText
                    Case "vysledek_pz9_opravny" : uzivatel(ii).vysledek_PZ9_opravny = uzel.InnerText
                    Case "vysledek_pz10_opravny" : uzivatel(ii).vysledek_PZ10_opravny = uzel.InnerText
                    Case "vysledek_f1" : uzivatel(ii).vysledek_F1 = uzel.InnerText
                    Case "vysledek_f2" : uzivatel(ii).vysledek_F2 = uzel.InnerText
                    Case "vysledek_f3" : uzivatel(ii).vysledek_F3 = uzel.InnerText
                    Case "vysledek_f1_opravny" : uzivatel(ii).vysledek_F1_opravny = uzel.InnerText
                    Case "vysledek_f2_opravny" : uzivatel(ii).vysledek_F2_opravny = uzel.InnerText
                    Case "vysledek_f3_opravny" : uzivatel(ii).vysledek_F3_opravny = uzel.InnerText
                    Case "vysledek_pf1" : uzivatel(ii).vysledek_PF1 = uzel.InnerText
                    Case "vysledek_pf2" : uzivatel(ii).vysledek_PF2 = uzel.InnerText
                    Case "vysledek_pf3" : uzivatel(ii).vysledek_PF3 = uzel.InnerText
                    Case "vysledek_pf1_opravny" : uzivatel(ii).vysledek_PF1_opravny = uzel.InnerText
                    Case "vysledek_pf2_opravny" : uzivatel(ii).vysledek_PF2_opravny = uzel.InnerText
                    Case "vysledek_pf3_opravny" : uzivatel(ii).vysledek_PF3_opravny = uzel.InnerText
                End Select
            Next
            ' 2,4 GHz has no channels; otherwise an empty kanal2 takes kanal.
            If uzivatel(ii).frekvence = "2,4 GHz" Then
                uzivatel(ii).kanal = "00"
                uzivatel(ii).kanal2 = "00"
            ElseIf uzivatel(ii).kanal2 = "" Then
                uzivatel(ii).kanal2 = uzivatel(ii).kanal
            End If
            ' Advances for every element, including those with id 0 or less, so slot index always
            ' equals file position.
            ii += 1
        Next
        ' Only slots with id > 0 are listed, so a list row index can differ from the uzivatel
        ' index. That is why rows are mapped back by name.
        ListBox1_seznamzavodniku.Items.Clear()
        For i As Integer = 0 To uzivatel.Length - 1
            If uzivatel(i).id > 0 Then ListBox1_seznamzavodniku.Items.Add(uzivatel(i).jmeno)
        Next
        ' After Clear nothing is selected. An index past the last row leaves it that way,
        ' including on an empty list.
        If index < ListBox1_seznamzavodniku.Items.Count Then ListBox1_seznamzavodniku.SelectedIndex = index
    End Sub

    ''' <summary>
    ''' Index in uzivatel() of the competitor listed as jmeno. An unknown name gives the last slot,
    ''' an empty record.
    ''' </summary>
    Public Function najdi_uzivatele_dle_listboxjmena(ByVal jmeno As String) As Integer
        ' A linear search, first match in slot order. Slots with id 0 are skipped even though
        ' their jmeno is "".
        For i As Integer = 0 To uzivatel.Length - 1
            If uzivatel(i).id > 0 AndAlso uzivatel(i).jmeno = jmeno Then Return i
        Next
        ' Falls back to slot 1000, the last index.
        Return uzivatel.Length - 1
    End Function

    ''' <summary>
    ''' Sets the child Vetev of the competitor whose id child is uzivatelID to Hodnota, creating the
    ''' competitor or the child when missing. The file is written only when ulozit is True.
    ''' </summary>
    Public Sub savedoXML(ByVal uzivatelID As Single, ByVal Vetev As String, ByVal Hodnota As String, ByVal ulozit As Boolean)
        ' The id is formatted with String.Format and compared as text with the id child. Example:
        ' 12 gives sorgdata/uzivatel[id = '12'], which matches <id>12</id> but not <id>012</id>.
        Dim cesta As String = String.Format("sorgdata/uzivatel[id = '{0}']", uzivatelID)
        Dim zaznam As Xml.XmlNode = actual_contest_xml.SelectSingleNode(cesta)
        ' A new competitor gets both an id attribute and an id child. It is appended at the end of
        ' sorgdata, so after a reload it comes last in file order.
        If zaznam Is Nothing Then
            Dim novy As Xml.XmlElement = actual_contest_xml.CreateElement("uzivatel")
            novy.SetAttribute("id", CStr(uzivatelID))
            novy.AppendChild(actual_contest_xml.CreateElement("id")).InnerText = CStr(uzivatelID)
            zaznam = actual_contest_xml.SelectSingleNode("sorgdata").AppendChild(novy)
        End If
        ' Vetev is used both as an XPath relative to the record and as a new element name. It must
        ' therefore be a plain lower-case child name, like those the reader matches, for created
        ' elements to be read back.
        Dim uzel As Xml.XmlNode = zaznam.SelectSingleNode(Vetev)
        If uzel Is Nothing Then uzel = zaznam.AppendChild(actual_contest_xml.CreateElement(Vetev))
        uzel.InnerText = Hodnota
        ' Passing False lets a caller change many values and then write the file once. Until then
        ' the change lives only in actual_contest_xml.
        If ulozit Then actual_contest_xml.Save(contest_xml_name)
    End Sub

    Private Sub btn_ulozitnastaveni_Click(sender As Object, e As EventArgs) Handles btn_ulozitnastaveni.Click
        ' Writing the settings is left entirely to savovaci_form_nastaveni.
        savovaci_form_nastaveni.save_nastaveni()
    End Sub

    ''' <summary>
    ''' Opens the round tasks. editaceletulohy reads the stored tasks only for F3K, so the texts of
    ''' the other categories are put in its boxes here.
    ''' </summary>
    Private Sub btn_letoveulohy_Click(sender As Object, e As EventArgs) Handles btn_letoveulohy.Click
        If Not isF3K() Then
            ' Round i goes into box i-1.
            Dim boxy() As TextBox = {editaceletulohy.TextBox1, editaceletulohy.TextBox2, editaceletulohy.TextBox3, editaceletulohy.TextBox4, editaceletulohy.TextBox5, editaceletulohy.TextBox6, editaceletulohy.TextBox7, editaceletulohy.TextBox8, editaceletulohy.TextBox9, editaceletulohy.TextBox10}
            For i As Integer = 1 To 10
                ' The raw stored text is shown, with no F3K lookup. For F3K the boxes are left for
                ' editaceletulohy to fill itself.
                boxy(i - 1).Text = nastaveni("letovaulohakola_" & i, "", "")
            Next
        End If
        editaceletulohy.Show()
    End Sub

    ''' <summary>Adds competitors from the pilot register; nova_soutez reloads them here when it closes.</summary>
    Private Sub btn_pridatzavodniky_Click(sender As Object, e As EventArgs) Handles btn_pridatzavodniky.Click
        ' The label's text carries the mode that nova_soutez runs in; here it is "include".
        loader.Label3.Text = "include"
        nova_soutez.Show()
    End Sub

    Private Sub btn_smazatvysledky_Click(sender As Object, e As EventArgs) Handles btn_smazatvysledky.Click
        ' Results are cleared through mazaci_form, which receives True.
        mazaci_form.vymazej_score_u_vsech(True)
    End Sub

End Class
