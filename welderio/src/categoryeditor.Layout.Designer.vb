Partial Class categoryeditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.nazevkat = New System.Windows.Forms.TextBox()
        Me.cat1 = New System.Windows.Forms.RadioButton()
        Me.cat2 = New System.Windows.Forms.RadioButton()
        Me.cat3 = New System.Windows.Forms.RadioButton()
        Me.cat4 = New System.Windows.Forms.RadioButton()
        Me.cat5 = New System.Windows.Forms.RadioButton()
        Me.cat6 = New System.Windows.Forms.RadioButton()
        Me.cat7 = New System.Windows.Forms.RadioButton()
        Me.cat8 = New System.Windows.Forms.RadioButton()
        Me.cat9 = New System.Windows.Forms.RadioButton()
        Me.cat10 = New System.Windows.Forms.RadioButton()
        Me.cat11 = New System.Windows.Forms.RadioButton()
        Me.cat12 = New System.Windows.Forms.RadioButton()
        Me.cat13 = New System.Windows.Forms.RadioButton()
        Me.cat14 = New System.Windows.Forms.RadioButton()
        Me.cat15 = New System.Windows.Forms.RadioButton()
        Me.cat16 = New System.Windows.Forms.RadioButton()
        Me.cat17 = New System.Windows.Forms.RadioButton()
        Me.cat18 = New System.Windows.Forms.RadioButton()
        Me.cat19 = New System.Windows.Forms.RadioButton()
        Me.cat20 = New System.Windows.Forms.RadioButton()
        Me.vybranakat = New System.Windows.Forms.Label()
        Me.vybranapos = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pocetbodu = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pocetvterin = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.z_zelenaodvteriny = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.z_oranzovaodvteriny = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.z_cervenaodvteriny = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.penalizace1_let_zacatek = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.penalizace1_let_konec = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.penalizace1_let_odecistzavterinu = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.penalizace1_let_odecistzpristani = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.penalizace1_let_odecistzvterin = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.penalizace1_let_odecistzsouctu = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.penalizace1_let_vynulovatletovycas = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.penalizace1_let_vynulovatpristani = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.penalizace1_let_vynulovatvse = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.penalizace2_let_zacatek = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.penalizace2_let_konec = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.penalizace2_let_odecistzavterinu = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.penalizace2_let_odecistzpristani = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.penalizace2_let_odecistzvterin = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.penalizace2_let_odecistzsouctu = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.penalizace2_let_vynulovatletovycas = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.penalizace2_let_vynulovatpristani = New System.Windows.Forms.Label()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.penalizace2_let_vynulovatvse = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.f_zelenaodvteriny = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.f_oranzovaodvteriny = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.f_cervenaodvteriny = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.penalizace1_final_zacatek = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.penalizace1_final_konec = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.penalizace1_final_odecistzavterinu = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.penalizace1_final_odecistzpristani = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.penalizace1_final_odecistzvterin = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.penalizace1_final_odecistzsouctu = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.penalizace1_final_vynulovatletovycas = New System.Windows.Forms.Label()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.penalizace1_final_vynulovatpristani = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.penalizace1_final_vynulovatvse = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.penalizace2_final_zacatek = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.penalizace2_final_konec = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.penalizace2_final_odecistzavterinu = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.penalizace2_final_odecistzpristani = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.penalizace2_final_odecistzvterin = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.penalizace2_final_odecistzsouctu = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.penalizace2_final_vynulovatletovycas = New System.Windows.Forms.Label()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.penalizace2_final_vynulovatpristani = New System.Windows.Forms.Label()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.penalizace2_final_vynulovatvse = New System.Windows.Forms.Label()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.zapis_score_pristani = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.volbakol = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.volbasmazatpoorvzakl = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.volbasmazatgoodvzakl = New System.Windows.Forms.ComboBox()
        Me.volbastartovistzakl = New System.Windows.Forms.ComboBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.volbafinale = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.volbasmazatpoorvfin = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.volbasmazatgoodvfin = New System.Windows.Forms.ComboBox()
        Me.volbastartovistfinale = New System.Windows.Forms.ComboBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Label1031 = New System.Windows.Forms.Label()
        Me.styllosovani = New System.Windows.Forms.ComboBox()
        Me.Label1032 = New System.Windows.Forms.Label()
        Me.prvniposlednibox = New System.Windows.Forms.ComboBox()
        Me.Label1000 = New System.Windows.Forms.Label()
        Me.skupinovevztahy = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.basemaxtime = New System.Windows.Forms.Label()
        Me.basemaxmin = New System.Windows.Forms.NumericUpDown()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.basemaxsec = New System.Windows.Forms.NumericUpDown()
        Me.finalmaxtime = New System.Windows.Forms.Label()
        Me.finmaxmin = New System.Windows.Forms.NumericUpDown()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.finmaxsec = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ComboBox_prepocitavatna1000 = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ComboBox_prepna1000celkove = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox_zaokrouhlovatna = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox_pricitatpremie = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBox_shodabodu1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_shodabodu2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox_podrobnenastaveni = New System.Windows.Forms.GroupBox()
        Me.useheight = New System.Windows.Forms.CheckBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.fxj_vypinaci = New System.Windows.Forms.NumericUpDown()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.fxj_nad = New System.Windows.Forms.NumericUpDown()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.fxj_pod = New System.Windows.Forms.NumericUpDown()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.fxj_pocitatdlestylu = New System.Windows.Forms.ComboBox()
        Me.faif5jzero = New System.Windows.Forms.CheckBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxR1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxR2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxR3 = New System.Windows.Forms.CheckBox()
        Me.useF3K = New System.Windows.Forms.CheckBox()
        Me.useALES = New System.Windows.Forms.CheckBox()
        Me.useaircombat = New System.Windows.Forms.CheckBox()
        Me.useaircombatww1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.casovenastaveni = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxHOD = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMIN = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pauzameziskupinama = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pauzamezikolama = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.obed_pokole = New System.Windows.Forms.ComboBox()
        Me.obed_minut = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.usemp3 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboBox_mp3_1 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ComboBox_mp3_2 = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.ComboBox_mp3_3 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBox_mp3_4 = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.last10basem = New System.Windows.Forms.NumericUpDown()
        Me.last10bases = New System.Windows.Forms.NumericUpDown()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.last10finm = New System.Windows.Forms.NumericUpDown()
        Me.last10fins = New System.Windows.Forms.NumericUpDown()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.kombatuse1 = New System.Windows.Forms.CheckBox()
        Me.combatpen1 = New System.Windows.Forms.ComboBox()
        Me.combatpoints1 = New System.Windows.Forms.TextBox()
        Me.combatuseA1 = New System.Windows.Forms.RadioButton()
        Me.combatuseB1 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.kombatuse2 = New System.Windows.Forms.CheckBox()
        Me.combatpen2 = New System.Windows.Forms.ComboBox()
        Me.combatpoints2 = New System.Windows.Forms.TextBox()
        Me.combatuseA2 = New System.Windows.Forms.RadioButton()
        Me.combatuseB2 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.kombatuse3 = New System.Windows.Forms.CheckBox()
        Me.combatpen3 = New System.Windows.Forms.ComboBox()
        Me.combatpoints3 = New System.Windows.Forms.TextBox()
        Me.combatuseA3 = New System.Windows.Forms.RadioButton()
        Me.combatuseB3 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.kombatuse4 = New System.Windows.Forms.CheckBox()
        Me.combatpen4 = New System.Windows.Forms.ComboBox()
        Me.combatpoints4 = New System.Windows.Forms.TextBox()
        Me.combatuseA4 = New System.Windows.Forms.RadioButton()
        Me.combatuseB4 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.kombatuse5 = New System.Windows.Forms.CheckBox()
        Me.combatpen5 = New System.Windows.Forms.ComboBox()
        Me.combatpoints5 = New System.Windows.Forms.TextBox()
        Me.combatuseA5 = New System.Windows.Forms.RadioButton()
        Me.combatuseB5 = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.kombatuse6 = New System.Windows.Forms.CheckBox()
        Me.combatpen6 = New System.Windows.Forms.ComboBox()
        Me.combatpoints6 = New System.Windows.Forms.TextBox()
        Me.combatuseA6 = New System.Windows.Forms.RadioButton()
        Me.combatuseB6 = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.kombatuse7 = New System.Windows.Forms.CheckBox()
        Me.combatpen7 = New System.Windows.Forms.ComboBox()
        Me.combatpoints7 = New System.Windows.Forms.TextBox()
        Me.combatuseA7 = New System.Windows.Forms.RadioButton()
        Me.combatuseB7 = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.kombatuse8 = New System.Windows.Forms.CheckBox()
        Me.combatpen8 = New System.Windows.Forms.ComboBox()
        Me.combatpoints8 = New System.Windows.Forms.TextBox()
        Me.combatuseA8 = New System.Windows.Forms.RadioButton()
        Me.combatuseB8 = New System.Windows.Forms.RadioButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.kombatuse9 = New System.Windows.Forms.CheckBox()
        Me.combatpen9 = New System.Windows.Forms.ComboBox()
        Me.combatpoints9 = New System.Windows.Forms.TextBox()
        Me.combatuseA9 = New System.Windows.Forms.RadioButton()
        Me.combatuseB9 = New System.Windows.Forms.RadioButton()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.kombatuse10 = New System.Windows.Forms.CheckBox()
        Me.combatpen10 = New System.Windows.Forms.ComboBox()
        Me.combatpoints10 = New System.Windows.Forms.TextBox()
        Me.combatuseA10 = New System.Windows.Forms.RadioButton()
        Me.combatuseB10 = New System.Windows.Forms.RadioButton()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.kombatuse11 = New System.Windows.Forms.CheckBox()
        Me.combatpen11 = New System.Windows.Forms.ComboBox()
        Me.combatpoints11 = New System.Windows.Forms.TextBox()
        Me.combatuseA11 = New System.Windows.Forms.RadioButton()
        Me.combatuseB11 = New System.Windows.Forms.RadioButton()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.kombatuse12 = New System.Windows.Forms.CheckBox()
        Me.combatpen12 = New System.Windows.Forms.ComboBox()
        Me.combatpoints12 = New System.Windows.Forms.TextBox()
        Me.combatuseA12 = New System.Windows.Forms.RadioButton()
        Me.combatuseB12 = New System.Windows.Forms.RadioButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.kombatuse13 = New System.Windows.Forms.CheckBox()
        Me.combatpen13 = New System.Windows.Forms.ComboBox()
        Me.combatpoints13 = New System.Windows.Forms.TextBox()
        Me.combatuseA13 = New System.Windows.Forms.RadioButton()
        Me.combatuseB13 = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.kombatuse14 = New System.Windows.Forms.CheckBox()
        Me.combatpen14 = New System.Windows.Forms.ComboBox()
        Me.combatpoints14 = New System.Windows.Forms.TextBox()
        Me.combatuseA14 = New System.Windows.Forms.RadioButton()
        Me.combatuseB14 = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.kombatuse15 = New System.Windows.Forms.CheckBox()
        Me.combatpen15 = New System.Windows.Forms.ComboBox()
        Me.combatpoints15 = New System.Windows.Forms.TextBox()
        Me.combatuseA15 = New System.Windows.Forms.RadioButton()
        Me.combatuseB15 = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.kombatuse16 = New System.Windows.Forms.CheckBox()
        Me.combatpen16 = New System.Windows.Forms.ComboBox()
        Me.combatpoints16 = New System.Windows.Forms.TextBox()
        Me.combatuseA16 = New System.Windows.Forms.RadioButton()
        Me.combatuseB16 = New System.Windows.Forms.RadioButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.kombatuse17 = New System.Windows.Forms.CheckBox()
        Me.combatpen17 = New System.Windows.Forms.ComboBox()
        Me.combatpoints17 = New System.Windows.Forms.TextBox()
        Me.combatuseA17 = New System.Windows.Forms.RadioButton()
        Me.combatuseB17 = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.kombatuse18 = New System.Windows.Forms.CheckBox()
        Me.combatpen18 = New System.Windows.Forms.ComboBox()
        Me.combatpoints18 = New System.Windows.Forms.TextBox()
        Me.combatuseA18 = New System.Windows.Forms.RadioButton()
        Me.combatuseB18 = New System.Windows.Forms.RadioButton()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox_podrobnenastaveni.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.basemaxmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.basemaxsec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.finmaxmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.finmaxsec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxj_vypinaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxj_nad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxj_pod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.last10basem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.last10bases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.last10finm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.last10fins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.vybranapos)
        Me.GroupBox1.Controls.Add(Me.vybranakat)
        Me.GroupBox1.Controls.Add(Me.cat20)
        Me.GroupBox1.Controls.Add(Me.cat19)
        Me.GroupBox1.Controls.Add(Me.cat18)
        Me.GroupBox1.Controls.Add(Me.cat17)
        Me.GroupBox1.Controls.Add(Me.cat16)
        Me.GroupBox1.Controls.Add(Me.cat15)
        Me.GroupBox1.Controls.Add(Me.cat14)
        Me.GroupBox1.Controls.Add(Me.cat13)
        Me.GroupBox1.Controls.Add(Me.cat12)
        Me.GroupBox1.Controls.Add(Me.cat11)
        Me.GroupBox1.Controls.Add(Me.cat10)
        Me.GroupBox1.Controls.Add(Me.cat9)
        Me.GroupBox1.Controls.Add(Me.cat8)
        Me.GroupBox1.Controls.Add(Me.cat7)
        Me.GroupBox1.Controls.Add(Me.cat6)
        Me.GroupBox1.Controls.Add(Me.cat5)
        Me.GroupBox1.Controls.Add(Me.cat4)
        Me.GroupBox1.Controls.Add(Me.cat3)
        Me.GroupBox1.Controls.Add(Me.cat2)
        Me.GroupBox1.Controls.Add(Me.cat1)
        Me.GroupBox1.Controls.Add(Me.nazevkat)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(140, 675)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kategorie"
        '
        'nazevkat
        '
        Me.nazevkat.Location = New System.Drawing.Point(8, 20)
        Me.nazevkat.Name = "nazevkat"
        Me.nazevkat.Size = New System.Drawing.Size(124, 20)
        Me.nazevkat.TabIndex = 0
        '
        'cat1
        '
        Me.cat1.AutoSize = False
        Me.cat1.Location = New System.Drawing.Point(8, 48)
        Me.cat1.Name = "cat1"
        Me.cat1.Size = New System.Drawing.Size(124, 17)
        Me.cat1.TabIndex = 1
        Me.cat1.TabStop = True
        Me.cat1.Text = ""
        Me.cat1.UseVisualStyleBackColor = True
        '
        'cat2
        '
        Me.cat2.AutoSize = False
        Me.cat2.Location = New System.Drawing.Point(8, 71)
        Me.cat2.Name = "cat2"
        Me.cat2.Size = New System.Drawing.Size(124, 17)
        Me.cat2.TabIndex = 2
        Me.cat2.TabStop = True
        Me.cat2.Text = ""
        Me.cat2.UseVisualStyleBackColor = True
        '
        'cat3
        '
        Me.cat3.AutoSize = False
        Me.cat3.Location = New System.Drawing.Point(8, 94)
        Me.cat3.Name = "cat3"
        Me.cat3.Size = New System.Drawing.Size(124, 17)
        Me.cat3.TabIndex = 3
        Me.cat3.TabStop = True
        Me.cat3.Text = ""
        Me.cat3.UseVisualStyleBackColor = True
        '
        'cat4
        '
        Me.cat4.AutoSize = False
        Me.cat4.Location = New System.Drawing.Point(8, 117)
        Me.cat4.Name = "cat4"
        Me.cat4.Size = New System.Drawing.Size(124, 17)
        Me.cat4.TabIndex = 4
        Me.cat4.TabStop = True
        Me.cat4.Text = ""
        Me.cat4.UseVisualStyleBackColor = True
        '
        'cat5
        '
        Me.cat5.AutoSize = False
        Me.cat5.Location = New System.Drawing.Point(8, 140)
        Me.cat5.Name = "cat5"
        Me.cat5.Size = New System.Drawing.Size(124, 17)
        Me.cat5.TabIndex = 5
        Me.cat5.TabStop = True
        Me.cat5.Text = ""
        Me.cat5.UseVisualStyleBackColor = True
        '
        'cat6
        '
        Me.cat6.AutoSize = False
        Me.cat6.Location = New System.Drawing.Point(8, 163)
        Me.cat6.Name = "cat6"
        Me.cat6.Size = New System.Drawing.Size(124, 17)
        Me.cat6.TabIndex = 6
        Me.cat6.TabStop = True
        Me.cat6.Text = ""
        Me.cat6.UseVisualStyleBackColor = True
        '
        'cat7
        '
        Me.cat7.AutoSize = False
        Me.cat7.Location = New System.Drawing.Point(8, 186)
        Me.cat7.Name = "cat7"
        Me.cat7.Size = New System.Drawing.Size(124, 17)
        Me.cat7.TabIndex = 7
        Me.cat7.TabStop = True
        Me.cat7.Text = ""
        Me.cat7.UseVisualStyleBackColor = True
        '
        'cat8
        '
        Me.cat8.AutoSize = False
        Me.cat8.Location = New System.Drawing.Point(8, 209)
        Me.cat8.Name = "cat8"
        Me.cat8.Size = New System.Drawing.Size(124, 17)
        Me.cat8.TabIndex = 8
        Me.cat8.TabStop = True
        Me.cat8.Text = ""
        Me.cat8.UseVisualStyleBackColor = True
        '
        'cat9
        '
        Me.cat9.AutoSize = False
        Me.cat9.Location = New System.Drawing.Point(8, 232)
        Me.cat9.Name = "cat9"
        Me.cat9.Size = New System.Drawing.Size(124, 17)
        Me.cat9.TabIndex = 9
        Me.cat9.TabStop = True
        Me.cat9.Text = ""
        Me.cat9.UseVisualStyleBackColor = True
        '
        'cat10
        '
        Me.cat10.AutoSize = False
        Me.cat10.Location = New System.Drawing.Point(8, 255)
        Me.cat10.Name = "cat10"
        Me.cat10.Size = New System.Drawing.Size(124, 17)
        Me.cat10.TabIndex = 10
        Me.cat10.TabStop = True
        Me.cat10.Text = ""
        Me.cat10.UseVisualStyleBackColor = True
        '
        'cat11
        '
        Me.cat11.AutoSize = False
        Me.cat11.Location = New System.Drawing.Point(8, 278)
        Me.cat11.Name = "cat11"
        Me.cat11.Size = New System.Drawing.Size(124, 17)
        Me.cat11.TabIndex = 11
        Me.cat11.TabStop = True
        Me.cat11.Text = ""
        Me.cat11.UseVisualStyleBackColor = True
        '
        'cat12
        '
        Me.cat12.AutoSize = False
        Me.cat12.Location = New System.Drawing.Point(8, 301)
        Me.cat12.Name = "cat12"
        Me.cat12.Size = New System.Drawing.Size(124, 17)
        Me.cat12.TabIndex = 12
        Me.cat12.TabStop = True
        Me.cat12.Text = ""
        Me.cat12.UseVisualStyleBackColor = True
        '
        'cat13
        '
        Me.cat13.AutoSize = False
        Me.cat13.Location = New System.Drawing.Point(8, 324)
        Me.cat13.Name = "cat13"
        Me.cat13.Size = New System.Drawing.Size(124, 17)
        Me.cat13.TabIndex = 13
        Me.cat13.TabStop = True
        Me.cat13.Text = ""
        Me.cat13.UseVisualStyleBackColor = True
        '
        'cat14
        '
        Me.cat14.AutoSize = False
        Me.cat14.Location = New System.Drawing.Point(8, 347)
        Me.cat14.Name = "cat14"
        Me.cat14.Size = New System.Drawing.Size(124, 17)
        Me.cat14.TabIndex = 14
        Me.cat14.TabStop = True
        Me.cat14.Text = ""
        Me.cat14.UseVisualStyleBackColor = True
        '
        'cat15
        '
        Me.cat15.AutoSize = False
        Me.cat15.Location = New System.Drawing.Point(8, 370)
        Me.cat15.Name = "cat15"
        Me.cat15.Size = New System.Drawing.Size(124, 17)
        Me.cat15.TabIndex = 15
        Me.cat15.TabStop = True
        Me.cat15.Text = ""
        Me.cat15.UseVisualStyleBackColor = True
        '
        'cat16
        '
        Me.cat16.AutoSize = False
        Me.cat16.Location = New System.Drawing.Point(8, 393)
        Me.cat16.Name = "cat16"
        Me.cat16.Size = New System.Drawing.Size(124, 17)
        Me.cat16.TabIndex = 16
        Me.cat16.TabStop = True
        Me.cat16.Text = ""
        Me.cat16.UseVisualStyleBackColor = True
        '
        'cat17
        '
        Me.cat17.AutoSize = False
        Me.cat17.Location = New System.Drawing.Point(8, 416)
        Me.cat17.Name = "cat17"
        Me.cat17.Size = New System.Drawing.Size(124, 17)
        Me.cat17.TabIndex = 17
        Me.cat17.TabStop = True
        Me.cat17.Text = ""
        Me.cat17.UseVisualStyleBackColor = True
        '
        'cat18
        '
        Me.cat18.AutoSize = False
        Me.cat18.Location = New System.Drawing.Point(8, 439)
        Me.cat18.Name = "cat18"
        Me.cat18.Size = New System.Drawing.Size(124, 17)
        Me.cat18.TabIndex = 18
        Me.cat18.TabStop = True
        Me.cat18.Text = ""
        Me.cat18.UseVisualStyleBackColor = True
        '
        'cat19
        '
        Me.cat19.AutoSize = False
        Me.cat19.Location = New System.Drawing.Point(8, 462)
        Me.cat19.Name = "cat19"
        Me.cat19.Size = New System.Drawing.Size(124, 17)
        Me.cat19.TabIndex = 19
        Me.cat19.TabStop = True
        Me.cat19.Text = ""
        Me.cat19.UseVisualStyleBackColor = True
        '
        'cat20
        '
        Me.cat20.AutoSize = False
        Me.cat20.Location = New System.Drawing.Point(8, 485)
        Me.cat20.Name = "cat20"
        Me.cat20.Size = New System.Drawing.Size(124, 17)
        Me.cat20.TabIndex = 20
        Me.cat20.TabStop = True
        Me.cat20.Text = ""
        Me.cat20.UseVisualStyleBackColor = True
        '
        'vybranakat
        '
        Me.vybranakat.Location = New System.Drawing.Point(8, 514)
        Me.vybranakat.Name = "vybranakat"
        Me.vybranakat.Size = New System.Drawing.Size(124, 13)
        Me.vybranakat.TabIndex = 21
        Me.vybranakat.Text = ""
        '
        'vybranapos
        '
        Me.vybranapos.Location = New System.Drawing.Point(8, 530)
        Me.vybranapos.Name = "vybranapos"
        Me.vybranapos.Size = New System.Drawing.Size(124, 13)
        Me.vybranapos.TabIndex = 22
        Me.vybranapos.Text = ""
        Me.vybranapos.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(8, 556)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(124, 28)
        Me.Button4.TabIndex = 23
        Me.Button4.Text = "Uložit"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(8, 590)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(124, 28)
        Me.Button5.TabIndex = 24
        Me.Button5.Text = "Smazat"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(8, 637)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(124, 28)
        Me.Button2.TabIndex = 25
        Me.Button2.Text = "Výchozí nastavení"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.RichTextBox1)
        Me.GroupBox2.Controls.Add(Me.zapis_score_pristani)
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Controls.Add(Me.GroupBox9)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.pocetvterin)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.pocetbodu)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(181, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(880, 675)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pravidla kategorie"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Počet bodů za"
        '
        'pocetbodu
        '
        Me.pocetbodu.Location = New System.Drawing.Point(125, 22)
        Me.pocetbodu.Name = "pocetbodu"
        Me.pocetbodu.Size = New System.Drawing.Size(50, 20)
        Me.pocetbodu.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(185, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "sekund"
        '
        'pocetvterin
        '
        Me.pocetvterin.Location = New System.Drawing.Point(250, 22)
        Me.pocetvterin.Name = "pocetvterin"
        Me.pocetvterin.Size = New System.Drawing.Size(50, 20)
        Me.pocetvterin.TabIndex = 3
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(330, 18)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(130, 28)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Bonusové body"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox4)
        Me.GroupBox9.Controls.Add(Me.penalizace2_let_vynulovatvse)
        Me.GroupBox9.Controls.Add(Me.CheckBox5)
        Me.GroupBox9.Controls.Add(Me.penalizace2_let_vynulovatpristani)
        Me.GroupBox9.Controls.Add(Me.CheckBox6)
        Me.GroupBox9.Controls.Add(Me.penalizace2_let_vynulovatletovycas)
        Me.GroupBox9.Controls.Add(Me.TextBox15)
        Me.GroupBox9.Controls.Add(Me.penalizace2_let_odecistzsouctu)
        Me.GroupBox9.Controls.Add(Me.TextBox16)
        Me.GroupBox9.Controls.Add(Me.penalizace2_let_odecistzvterin)
        Me.GroupBox9.Controls.Add(Me.TextBox17)
        Me.GroupBox9.Controls.Add(Me.penalizace2_let_odecistzpristani)
        Me.GroupBox9.Controls.Add(Me.TextBox18)
        Me.GroupBox9.Controls.Add(Me.penalizace2_let_odecistzavterinu)
        Me.GroupBox9.Controls.Add(Me.TextBox19)
        Me.GroupBox9.Controls.Add(Me.penalizace2_let_konec)
        Me.GroupBox9.Controls.Add(Me.TextBox20)
        Me.GroupBox9.Controls.Add(Me.penalizace2_let_zacatek)
        Me.GroupBox9.Controls.Add(Me.CheckBox3)
        Me.GroupBox9.Controls.Add(Me.penalizace1_let_vynulovatvse)
        Me.GroupBox9.Controls.Add(Me.CheckBox2)
        Me.GroupBox9.Controls.Add(Me.penalizace1_let_vynulovatpristani)
        Me.GroupBox9.Controls.Add(Me.CheckBox1)
        Me.GroupBox9.Controls.Add(Me.penalizace1_let_vynulovatletovycas)
        Me.GroupBox9.Controls.Add(Me.TextBox14)
        Me.GroupBox9.Controls.Add(Me.penalizace1_let_odecistzsouctu)
        Me.GroupBox9.Controls.Add(Me.TextBox13)
        Me.GroupBox9.Controls.Add(Me.penalizace1_let_odecistzvterin)
        Me.GroupBox9.Controls.Add(Me.TextBox12)
        Me.GroupBox9.Controls.Add(Me.penalizace1_let_odecistzpristani)
        Me.GroupBox9.Controls.Add(Me.TextBox11)
        Me.GroupBox9.Controls.Add(Me.penalizace1_let_odecistzavterinu)
        Me.GroupBox9.Controls.Add(Me.TextBox10)
        Me.GroupBox9.Controls.Add(Me.penalizace1_let_konec)
        Me.GroupBox9.Controls.Add(Me.TextBox9)
        Me.GroupBox9.Controls.Add(Me.penalizace1_let_zacatek)
        Me.GroupBox9.Controls.Add(Me.TextBox5)
        Me.GroupBox9.Controls.Add(Me.z_cervenaodvteriny)
        Me.GroupBox9.Controls.Add(Me.TextBox4)
        Me.GroupBox9.Controls.Add(Me.z_oranzovaodvteriny)
        Me.GroupBox9.Controls.Add(Me.TextBox3)
        Me.GroupBox9.Controls.Add(Me.z_zelenaodvteriny)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 52)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(431, 350)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Základní kola"
        '
        'z_zelenaodvteriny
        '
        Me.z_zelenaodvteriny.Location = New System.Drawing.Point(10, 25)
        Me.z_zelenaodvteriny.Name = "z_zelenaodvteriny"
        Me.z_zelenaodvteriny.Size = New System.Drawing.Size(145, 13)
        Me.z_zelenaodvteriny.TabIndex = 0
        Me.z_zelenaodvteriny.Text = "Zelená od (s)"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(160, 22)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(45, 20)
        Me.TextBox3.TabIndex = 1
        '
        'z_oranzovaodvteriny
        '
        Me.z_oranzovaodvteriny.Location = New System.Drawing.Point(10, 50)
        Me.z_oranzovaodvteriny.Name = "z_oranzovaodvteriny"
        Me.z_oranzovaodvteriny.Size = New System.Drawing.Size(145, 13)
        Me.z_oranzovaodvteriny.TabIndex = 2
        Me.z_oranzovaodvteriny.Text = "Oranžová od (s)"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(160, 47)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(45, 20)
        Me.TextBox4.TabIndex = 3
        '
        'z_cervenaodvteriny
        '
        Me.z_cervenaodvteriny.Location = New System.Drawing.Point(10, 75)
        Me.z_cervenaodvteriny.Name = "z_cervenaodvteriny"
        Me.z_cervenaodvteriny.Size = New System.Drawing.Size(145, 13)
        Me.z_cervenaodvteriny.TabIndex = 4
        Me.z_cervenaodvteriny.Text = "Červená od (s)"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(160, 72)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(45, 20)
        Me.TextBox5.TabIndex = 5
        '
        'penalizace1_let_zacatek
        '
        Me.penalizace1_let_zacatek.Location = New System.Drawing.Point(10, 113)
        Me.penalizace1_let_zacatek.Name = "penalizace1_let_zacatek"
        Me.penalizace1_let_zacatek.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_let_zacatek.TabIndex = 6
        Me.penalizace1_let_zacatek.Text = "Penalizace od (s)"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(160, 110)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(45, 20)
        Me.TextBox9.TabIndex = 7
        '
        'penalizace1_let_konec
        '
        Me.penalizace1_let_konec.Location = New System.Drawing.Point(10, 138)
        Me.penalizace1_let_konec.Name = "penalizace1_let_konec"
        Me.penalizace1_let_konec.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_let_konec.TabIndex = 8
        Me.penalizace1_let_konec.Text = "Penalizace do (s)"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(160, 135)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(45, 20)
        Me.TextBox10.TabIndex = 9
        '
        'penalizace1_let_odecistzavterinu
        '
        Me.penalizace1_let_odecistzavterinu.Location = New System.Drawing.Point(10, 163)
        Me.penalizace1_let_odecistzavterinu.Name = "penalizace1_let_odecistzavterinu"
        Me.penalizace1_let_odecistzavterinu.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_let_odecistzavterinu.TabIndex = 10
        Me.penalizace1_let_odecistzavterinu.Text = "Odečíst za sekundu"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(160, 160)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(45, 20)
        Me.TextBox11.TabIndex = 11
        '
        'penalizace1_let_odecistzpristani
        '
        Me.penalizace1_let_odecistzpristani.Location = New System.Drawing.Point(10, 188)
        Me.penalizace1_let_odecistzpristani.Name = "penalizace1_let_odecistzpristani"
        Me.penalizace1_let_odecistzpristani.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_let_odecistzpristani.TabIndex = 12
        Me.penalizace1_let_odecistzpristani.Text = "Odečíst z přistání"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(160, 185)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(45, 20)
        Me.TextBox12.TabIndex = 13
        '
        'penalizace1_let_odecistzvterin
        '
        Me.penalizace1_let_odecistzvterin.Location = New System.Drawing.Point(10, 213)
        Me.penalizace1_let_odecistzvterin.Name = "penalizace1_let_odecistzvterin"
        Me.penalizace1_let_odecistzvterin.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_let_odecistzvterin.TabIndex = 14
        Me.penalizace1_let_odecistzvterin.Text = "Odečíst z času"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(160, 210)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(45, 20)
        Me.TextBox13.TabIndex = 15
        '
        'penalizace1_let_odecistzsouctu
        '
        Me.penalizace1_let_odecistzsouctu.Location = New System.Drawing.Point(10, 238)
        Me.penalizace1_let_odecistzsouctu.Name = "penalizace1_let_odecistzsouctu"
        Me.penalizace1_let_odecistzsouctu.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_let_odecistzsouctu.TabIndex = 16
        Me.penalizace1_let_odecistzsouctu.Text = "Odečíst ze součtu"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(160, 235)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(45, 20)
        Me.TextBox14.TabIndex = 17
        '
        'penalizace1_let_vynulovatletovycas
        '
        Me.penalizace1_let_vynulovatletovycas.Location = New System.Drawing.Point(10, 263)
        Me.penalizace1_let_vynulovatletovycas.Name = "penalizace1_let_vynulovatletovycas"
        Me.penalizace1_let_vynulovatletovycas.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_let_vynulovatletovycas.TabIndex = 18
        Me.penalizace1_let_vynulovatletovycas.Text = "Vynulovat letový čas"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(160, 263)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 19
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'penalizace1_let_vynulovatpristani
        '
        Me.penalizace1_let_vynulovatpristani.Location = New System.Drawing.Point(10, 288)
        Me.penalizace1_let_vynulovatpristani.Name = "penalizace1_let_vynulovatpristani"
        Me.penalizace1_let_vynulovatpristani.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_let_vynulovatpristani.TabIndex = 20
        Me.penalizace1_let_vynulovatpristani.Text = "Vynulovat přistání"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(160, 288)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 21
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'penalizace1_let_vynulovatvse
        '
        Me.penalizace1_let_vynulovatvse.Location = New System.Drawing.Point(10, 313)
        Me.penalizace1_let_vynulovatvse.Name = "penalizace1_let_vynulovatvse"
        Me.penalizace1_let_vynulovatvse.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_let_vynulovatvse.TabIndex = 22
        Me.penalizace1_let_vynulovatvse.Text = "Vynulovat vše"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(160, 313)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 23
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'penalizace2_let_zacatek
        '
        Me.penalizace2_let_zacatek.Location = New System.Drawing.Point(225, 113)
        Me.penalizace2_let_zacatek.Name = "penalizace2_let_zacatek"
        Me.penalizace2_let_zacatek.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_let_zacatek.TabIndex = 24
        Me.penalizace2_let_zacatek.Text = "Penalizace od (s)"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(375, 110)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(45, 20)
        Me.TextBox20.TabIndex = 25
        '
        'penalizace2_let_konec
        '
        Me.penalizace2_let_konec.Location = New System.Drawing.Point(225, 138)
        Me.penalizace2_let_konec.Name = "penalizace2_let_konec"
        Me.penalizace2_let_konec.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_let_konec.TabIndex = 26
        Me.penalizace2_let_konec.Text = "Penalizace do (s)"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(375, 135)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(45, 20)
        Me.TextBox19.TabIndex = 27
        '
        'penalizace2_let_odecistzavterinu
        '
        Me.penalizace2_let_odecistzavterinu.Location = New System.Drawing.Point(225, 163)
        Me.penalizace2_let_odecistzavterinu.Name = "penalizace2_let_odecistzavterinu"
        Me.penalizace2_let_odecistzavterinu.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_let_odecistzavterinu.TabIndex = 28
        Me.penalizace2_let_odecistzavterinu.Text = "Odečíst za sekundu"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(375, 160)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(45, 20)
        Me.TextBox18.TabIndex = 29
        '
        'penalizace2_let_odecistzpristani
        '
        Me.penalizace2_let_odecistzpristani.Location = New System.Drawing.Point(225, 188)
        Me.penalizace2_let_odecistzpristani.Name = "penalizace2_let_odecistzpristani"
        Me.penalizace2_let_odecistzpristani.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_let_odecistzpristani.TabIndex = 30
        Me.penalizace2_let_odecistzpristani.Text = "Odečíst z přistání"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(375, 185)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(45, 20)
        Me.TextBox17.TabIndex = 31
        '
        'penalizace2_let_odecistzvterin
        '
        Me.penalizace2_let_odecistzvterin.Location = New System.Drawing.Point(225, 213)
        Me.penalizace2_let_odecistzvterin.Name = "penalizace2_let_odecistzvterin"
        Me.penalizace2_let_odecistzvterin.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_let_odecistzvterin.TabIndex = 32
        Me.penalizace2_let_odecistzvterin.Text = "Odečíst z času"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(375, 210)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(45, 20)
        Me.TextBox16.TabIndex = 33
        '
        'penalizace2_let_odecistzsouctu
        '
        Me.penalizace2_let_odecistzsouctu.Location = New System.Drawing.Point(225, 238)
        Me.penalizace2_let_odecistzsouctu.Name = "penalizace2_let_odecistzsouctu"
        Me.penalizace2_let_odecistzsouctu.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_let_odecistzsouctu.TabIndex = 34
        Me.penalizace2_let_odecistzsouctu.Text = "Odečíst ze součtu"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(375, 235)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(45, 20)
        Me.TextBox15.TabIndex = 35
        '
        'penalizace2_let_vynulovatletovycas
        '
        Me.penalizace2_let_vynulovatletovycas.Location = New System.Drawing.Point(225, 263)
        Me.penalizace2_let_vynulovatletovycas.Name = "penalizace2_let_vynulovatletovycas"
        Me.penalizace2_let_vynulovatletovycas.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_let_vynulovatletovycas.TabIndex = 36
        Me.penalizace2_let_vynulovatletovycas.Text = "Vynulovat letový čas"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(375, 263)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 37
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'penalizace2_let_vynulovatpristani
        '
        Me.penalizace2_let_vynulovatpristani.Location = New System.Drawing.Point(225, 288)
        Me.penalizace2_let_vynulovatpristani.Name = "penalizace2_let_vynulovatpristani"
        Me.penalizace2_let_vynulovatpristani.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_let_vynulovatpristani.TabIndex = 38
        Me.penalizace2_let_vynulovatpristani.Text = "Vynulovat přistání"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(375, 288)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 39
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'penalizace2_let_vynulovatvse
        '
        Me.penalizace2_let_vynulovatvse.Location = New System.Drawing.Point(225, 313)
        Me.penalizace2_let_vynulovatvse.Name = "penalizace2_let_vynulovatvse"
        Me.penalizace2_let_vynulovatvse.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_let_vynulovatvse.TabIndex = 40
        Me.penalizace2_let_vynulovatvse.Text = "Vynulovat vše"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(375, 313)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 41
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox10)
        Me.GroupBox8.Controls.Add(Me.penalizace2_final_vynulovatvse)
        Me.GroupBox8.Controls.Add(Me.CheckBox11)
        Me.GroupBox8.Controls.Add(Me.penalizace2_final_vynulovatpristani)
        Me.GroupBox8.Controls.Add(Me.CheckBox12)
        Me.GroupBox8.Controls.Add(Me.penalizace2_final_vynulovatletovycas)
        Me.GroupBox8.Controls.Add(Me.TextBox27)
        Me.GroupBox8.Controls.Add(Me.penalizace2_final_odecistzsouctu)
        Me.GroupBox8.Controls.Add(Me.TextBox28)
        Me.GroupBox8.Controls.Add(Me.penalizace2_final_odecistzvterin)
        Me.GroupBox8.Controls.Add(Me.TextBox29)
        Me.GroupBox8.Controls.Add(Me.penalizace2_final_odecistzpristani)
        Me.GroupBox8.Controls.Add(Me.TextBox30)
        Me.GroupBox8.Controls.Add(Me.penalizace2_final_odecistzavterinu)
        Me.GroupBox8.Controls.Add(Me.TextBox31)
        Me.GroupBox8.Controls.Add(Me.penalizace2_final_konec)
        Me.GroupBox8.Controls.Add(Me.TextBox32)
        Me.GroupBox8.Controls.Add(Me.penalizace2_final_zacatek)
        Me.GroupBox8.Controls.Add(Me.CheckBox7)
        Me.GroupBox8.Controls.Add(Me.penalizace1_final_vynulovatvse)
        Me.GroupBox8.Controls.Add(Me.CheckBox8)
        Me.GroupBox8.Controls.Add(Me.penalizace1_final_vynulovatpristani)
        Me.GroupBox8.Controls.Add(Me.CheckBox9)
        Me.GroupBox8.Controls.Add(Me.penalizace1_final_vynulovatletovycas)
        Me.GroupBox8.Controls.Add(Me.TextBox21)
        Me.GroupBox8.Controls.Add(Me.penalizace1_final_odecistzsouctu)
        Me.GroupBox8.Controls.Add(Me.TextBox22)
        Me.GroupBox8.Controls.Add(Me.penalizace1_final_odecistzvterin)
        Me.GroupBox8.Controls.Add(Me.TextBox23)
        Me.GroupBox8.Controls.Add(Me.penalizace1_final_odecistzpristani)
        Me.GroupBox8.Controls.Add(Me.TextBox24)
        Me.GroupBox8.Controls.Add(Me.penalizace1_final_odecistzavterinu)
        Me.GroupBox8.Controls.Add(Me.TextBox25)
        Me.GroupBox8.Controls.Add(Me.penalizace1_final_konec)
        Me.GroupBox8.Controls.Add(Me.TextBox26)
        Me.GroupBox8.Controls.Add(Me.penalizace1_final_zacatek)
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Controls.Add(Me.f_cervenaodvteriny)
        Me.GroupBox8.Controls.Add(Me.TextBox7)
        Me.GroupBox8.Controls.Add(Me.f_oranzovaodvteriny)
        Me.GroupBox8.Controls.Add(Me.TextBox6)
        Me.GroupBox8.Controls.Add(Me.f_zelenaodvteriny)
        Me.GroupBox8.Location = New System.Drawing.Point(443, 52)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(431, 350)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Finálová kola"
        '
        'f_zelenaodvteriny
        '
        Me.f_zelenaodvteriny.Location = New System.Drawing.Point(10, 25)
        Me.f_zelenaodvteriny.Name = "f_zelenaodvteriny"
        Me.f_zelenaodvteriny.Size = New System.Drawing.Size(145, 13)
        Me.f_zelenaodvteriny.TabIndex = 0
        Me.f_zelenaodvteriny.Text = "Zelená od (s)"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(160, 22)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(45, 20)
        Me.TextBox6.TabIndex = 1
        '
        'f_oranzovaodvteriny
        '
        Me.f_oranzovaodvteriny.Location = New System.Drawing.Point(10, 50)
        Me.f_oranzovaodvteriny.Name = "f_oranzovaodvteriny"
        Me.f_oranzovaodvteriny.Size = New System.Drawing.Size(145, 13)
        Me.f_oranzovaodvteriny.TabIndex = 2
        Me.f_oranzovaodvteriny.Text = "Oranžová od (s)"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(160, 47)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(45, 20)
        Me.TextBox7.TabIndex = 3
        '
        'f_cervenaodvteriny
        '
        Me.f_cervenaodvteriny.Location = New System.Drawing.Point(10, 75)
        Me.f_cervenaodvteriny.Name = "f_cervenaodvteriny"
        Me.f_cervenaodvteriny.Size = New System.Drawing.Size(145, 13)
        Me.f_cervenaodvteriny.TabIndex = 4
        Me.f_cervenaodvteriny.Text = "Červená od (s)"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(160, 72)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(45, 20)
        Me.TextBox8.TabIndex = 5
        '
        'penalizace1_final_zacatek
        '
        Me.penalizace1_final_zacatek.Location = New System.Drawing.Point(10, 113)
        Me.penalizace1_final_zacatek.Name = "penalizace1_final_zacatek"
        Me.penalizace1_final_zacatek.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_final_zacatek.TabIndex = 6
        Me.penalizace1_final_zacatek.Text = "Penalizace od (s)"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(160, 110)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(45, 20)
        Me.TextBox26.TabIndex = 7
        '
        'penalizace1_final_konec
        '
        Me.penalizace1_final_konec.Location = New System.Drawing.Point(10, 138)
        Me.penalizace1_final_konec.Name = "penalizace1_final_konec"
        Me.penalizace1_final_konec.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_final_konec.TabIndex = 8
        Me.penalizace1_final_konec.Text = "Penalizace do (s)"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(160, 135)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(45, 20)
        Me.TextBox25.TabIndex = 9
        '
        'penalizace1_final_odecistzavterinu
        '
        Me.penalizace1_final_odecistzavterinu.Location = New System.Drawing.Point(10, 163)
        Me.penalizace1_final_odecistzavterinu.Name = "penalizace1_final_odecistzavterinu"
        Me.penalizace1_final_odecistzavterinu.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_final_odecistzavterinu.TabIndex = 10
        Me.penalizace1_final_odecistzavterinu.Text = "Odečíst za sekundu"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(160, 160)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(45, 20)
        Me.TextBox24.TabIndex = 11
        '
        'penalizace1_final_odecistzpristani
        '
        Me.penalizace1_final_odecistzpristani.Location = New System.Drawing.Point(10, 188)
        Me.penalizace1_final_odecistzpristani.Name = "penalizace1_final_odecistzpristani"
        Me.penalizace1_final_odecistzpristani.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_final_odecistzpristani.TabIndex = 12
        Me.penalizace1_final_odecistzpristani.Text = "Odečíst z přistání"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(160, 185)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(45, 20)
        Me.TextBox23.TabIndex = 13
        '
        'penalizace1_final_odecistzvterin
        '
        Me.penalizace1_final_odecistzvterin.Location = New System.Drawing.Point(10, 213)
        Me.penalizace1_final_odecistzvterin.Name = "penalizace1_final_odecistzvterin"
        Me.penalizace1_final_odecistzvterin.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_final_odecistzvterin.TabIndex = 14
        Me.penalizace1_final_odecistzvterin.Text = "Odečíst z času"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(160, 210)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(45, 20)
        Me.TextBox22.TabIndex = 15
        '
        'penalizace1_final_odecistzsouctu
        '
        Me.penalizace1_final_odecistzsouctu.Location = New System.Drawing.Point(10, 238)
        Me.penalizace1_final_odecistzsouctu.Name = "penalizace1_final_odecistzsouctu"
        Me.penalizace1_final_odecistzsouctu.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_final_odecistzsouctu.TabIndex = 16
        Me.penalizace1_final_odecistzsouctu.Text = "Odečíst ze součtu"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(160, 235)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(45, 20)
        Me.TextBox21.TabIndex = 17
        '
        'penalizace1_final_vynulovatletovycas
        '
        Me.penalizace1_final_vynulovatletovycas.Location = New System.Drawing.Point(10, 263)
        Me.penalizace1_final_vynulovatletovycas.Name = "penalizace1_final_vynulovatletovycas"
        Me.penalizace1_final_vynulovatletovycas.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_final_vynulovatletovycas.TabIndex = 18
        Me.penalizace1_final_vynulovatletovycas.Text = "Vynulovat letový čas"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(160, 263)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 19
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'penalizace1_final_vynulovatpristani
        '
        Me.penalizace1_final_vynulovatpristani.Location = New System.Drawing.Point(10, 288)
        Me.penalizace1_final_vynulovatpristani.Name = "penalizace1_final_vynulovatpristani"
        Me.penalizace1_final_vynulovatpristani.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_final_vynulovatpristani.TabIndex = 20
        Me.penalizace1_final_vynulovatpristani.Text = "Vynulovat přistání"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(160, 288)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 21
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'penalizace1_final_vynulovatvse
        '
        Me.penalizace1_final_vynulovatvse.Location = New System.Drawing.Point(10, 313)
        Me.penalizace1_final_vynulovatvse.Name = "penalizace1_final_vynulovatvse"
        Me.penalizace1_final_vynulovatvse.Size = New System.Drawing.Size(145, 13)
        Me.penalizace1_final_vynulovatvse.TabIndex = 22
        Me.penalizace1_final_vynulovatvse.Text = "Vynulovat vše"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(160, 313)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 23
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'penalizace2_final_zacatek
        '
        Me.penalizace2_final_zacatek.Location = New System.Drawing.Point(225, 113)
        Me.penalizace2_final_zacatek.Name = "penalizace2_final_zacatek"
        Me.penalizace2_final_zacatek.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_final_zacatek.TabIndex = 24
        Me.penalizace2_final_zacatek.Text = "Penalizace od (s)"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(375, 110)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(45, 20)
        Me.TextBox32.TabIndex = 25
        '
        'penalizace2_final_konec
        '
        Me.penalizace2_final_konec.Location = New System.Drawing.Point(225, 138)
        Me.penalizace2_final_konec.Name = "penalizace2_final_konec"
        Me.penalizace2_final_konec.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_final_konec.TabIndex = 26
        Me.penalizace2_final_konec.Text = "Penalizace do (s)"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(375, 135)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(45, 20)
        Me.TextBox31.TabIndex = 27
        '
        'penalizace2_final_odecistzavterinu
        '
        Me.penalizace2_final_odecistzavterinu.Location = New System.Drawing.Point(225, 163)
        Me.penalizace2_final_odecistzavterinu.Name = "penalizace2_final_odecistzavterinu"
        Me.penalizace2_final_odecistzavterinu.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_final_odecistzavterinu.TabIndex = 28
        Me.penalizace2_final_odecistzavterinu.Text = "Odečíst za sekundu"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(375, 160)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(45, 20)
        Me.TextBox30.TabIndex = 29
        '
        'penalizace2_final_odecistzpristani
        '
        Me.penalizace2_final_odecistzpristani.Location = New System.Drawing.Point(225, 188)
        Me.penalizace2_final_odecistzpristani.Name = "penalizace2_final_odecistzpristani"
        Me.penalizace2_final_odecistzpristani.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_final_odecistzpristani.TabIndex = 30
        Me.penalizace2_final_odecistzpristani.Text = "Odečíst z přistání"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(375, 185)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(45, 20)
        Me.TextBox29.TabIndex = 31
        '
        'penalizace2_final_odecistzvterin
        '
        Me.penalizace2_final_odecistzvterin.Location = New System.Drawing.Point(225, 213)
        Me.penalizace2_final_odecistzvterin.Name = "penalizace2_final_odecistzvterin"
        Me.penalizace2_final_odecistzvterin.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_final_odecistzvterin.TabIndex = 32
        Me.penalizace2_final_odecistzvterin.Text = "Odečíst z času"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(375, 210)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(45, 20)
        Me.TextBox28.TabIndex = 33
        '
        'penalizace2_final_odecistzsouctu
        '
        Me.penalizace2_final_odecistzsouctu.Location = New System.Drawing.Point(225, 238)
        Me.penalizace2_final_odecistzsouctu.Name = "penalizace2_final_odecistzsouctu"
        Me.penalizace2_final_odecistzsouctu.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_final_odecistzsouctu.TabIndex = 34
        Me.penalizace2_final_odecistzsouctu.Text = "Odečíst ze součtu"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(375, 235)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(45, 20)
        Me.TextBox27.TabIndex = 35
        '
        'penalizace2_final_vynulovatletovycas
        '
        Me.penalizace2_final_vynulovatletovycas.Location = New System.Drawing.Point(225, 263)
        Me.penalizace2_final_vynulovatletovycas.Name = "penalizace2_final_vynulovatletovycas"
        Me.penalizace2_final_vynulovatletovycas.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_final_vynulovatletovycas.TabIndex = 36
        Me.penalizace2_final_vynulovatletovycas.Text = "Vynulovat letový čas"
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(375, 263)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 37
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'penalizace2_final_vynulovatpristani
        '
        Me.penalizace2_final_vynulovatpristani.Location = New System.Drawing.Point(225, 288)
        Me.penalizace2_final_vynulovatpristani.Name = "penalizace2_final_vynulovatpristani"
        Me.penalizace2_final_vynulovatpristani.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_final_vynulovatpristani.TabIndex = 38
        Me.penalizace2_final_vynulovatpristani.Text = "Vynulovat přistání"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(375, 288)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 39
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'penalizace2_final_vynulovatvse
        '
        Me.penalizace2_final_vynulovatvse.Location = New System.Drawing.Point(225, 313)
        Me.penalizace2_final_vynulovatvse.Name = "penalizace2_final_vynulovatvse"
        Me.penalizace2_final_vynulovatvse.Size = New System.Drawing.Size(145, 13)
        Me.penalizace2_final_vynulovatvse.TabIndex = 40
        Me.penalizace2_final_vynulovatvse.Text = "Vynulovat vše"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(375, 313)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 41
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'zapis_score_pristani
        '
        Me.zapis_score_pristani.Location = New System.Drawing.Point(12, 412)
        Me.zapis_score_pristani.Name = "zapis_score_pristani"
        Me.zapis_score_pristani.Size = New System.Drawing.Size(425, 13)
        Me.zapis_score_pristani.TabIndex = 7
        Me.zapis_score_pristani.Text = "Zápis bodů za přistání"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 430)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(425, 150)
        Me.RichTextBox1.TabIndex = 8
        Me.RichTextBox1.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 586)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(425, 45)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Řádky tabulky odděluje středník; system_points, system_distance a system_cuts se nahradí názvy sloupců."
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(443, 430)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 28)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Zkontrolovat"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(569, 430)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(305, 199)
        Me.ListBox1.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(744, 637)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 28)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Stránka 2"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.GroupBox46)
        Me.GroupBox3.Controls.Add(Me.GroupBox_podrobnenastaveni)
        Me.GroupBox3.Controls.Add(Me.GroupBox38)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox28)
        Me.GroupBox3.Controls.Add(Me.GroupBox14)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(181, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(880, 675)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Výchozí nastavení soutěže"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.volbastartovistzakl)
        Me.GroupBox4.Controls.Add(Me.volbasmazatgoodvzakl)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.volbasmazatpoorvzakl)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.volbakol)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(285, 135)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Základní kola"
        '
        'volbakol
        '
        Me.volbakol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbakol.FormattingEnabled = True
        Me.volbakol.Location = New System.Drawing.Point(10, 20)
        Me.volbakol.Name = "volbakol"
        Me.volbakol.Size = New System.Drawing.Size(265, 21)
        Me.volbakol.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(135, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Škrtat nejhorší"
        '
        'volbasmazatpoorvzakl
        '
        Me.volbasmazatpoorvzakl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbasmazatpoorvzakl.FormattingEnabled = True
        Me.volbasmazatpoorvzakl.Location = New System.Drawing.Point(150, 47)
        Me.volbasmazatpoorvzakl.Name = "volbasmazatpoorvzakl"
        Me.volbasmazatpoorvzakl.Size = New System.Drawing.Size(125, 21)
        Me.volbasmazatpoorvzakl.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 77)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(135, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Škrtat nejlepší"
        '
        'volbasmazatgoodvzakl
        '
        Me.volbasmazatgoodvzakl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbasmazatgoodvzakl.FormattingEnabled = True
        Me.volbasmazatgoodvzakl.Location = New System.Drawing.Point(150, 74)
        Me.volbasmazatgoodvzakl.Name = "volbasmazatgoodvzakl"
        Me.volbasmazatgoodvzakl.Size = New System.Drawing.Size(125, 21)
        Me.volbasmazatgoodvzakl.TabIndex = 4
        '
        'volbastartovistzakl
        '
        Me.volbastartovistzakl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbastartovistzakl.FormattingEnabled = True
        Me.volbastartovistzakl.Location = New System.Drawing.Point(10, 101)
        Me.volbastartovistzakl.Name = "volbastartovistzakl"
        Me.volbastartovistzakl.Size = New System.Drawing.Size(265, 21)
        Me.volbastartovistzakl.TabIndex = 5
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.volbastartovistfinale)
        Me.GroupBox14.Controls.Add(Me.volbasmazatgoodvfin)
        Me.GroupBox14.Controls.Add(Me.Label22)
        Me.GroupBox14.Controls.Add(Me.volbasmazatpoorvfin)
        Me.GroupBox14.Controls.Add(Me.Label21)
        Me.GroupBox14.Controls.Add(Me.volbafinale)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 160)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(285, 135)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Finálová kola"
        '
        'volbafinale
        '
        Me.volbafinale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbafinale.FormattingEnabled = True
        Me.volbafinale.Location = New System.Drawing.Point(10, 20)
        Me.volbafinale.Name = "volbafinale"
        Me.volbafinale.Size = New System.Drawing.Size(265, 21)
        Me.volbafinale.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(135, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Škrtat nejhorší"
        '
        'volbasmazatpoorvfin
        '
        Me.volbasmazatpoorvfin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbasmazatpoorvfin.FormattingEnabled = True
        Me.volbasmazatpoorvfin.Location = New System.Drawing.Point(150, 47)
        Me.volbasmazatpoorvfin.Name = "volbasmazatpoorvfin"
        Me.volbasmazatpoorvfin.Size = New System.Drawing.Size(125, 21)
        Me.volbasmazatpoorvfin.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 77)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(135, 13)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Škrtat nejlepší"
        '
        'volbasmazatgoodvfin
        '
        Me.volbasmazatgoodvfin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbasmazatgoodvfin.FormattingEnabled = True
        Me.volbasmazatgoodvfin.Location = New System.Drawing.Point(150, 74)
        Me.volbasmazatgoodvfin.Name = "volbasmazatgoodvfin"
        Me.volbasmazatgoodvfin.Size = New System.Drawing.Size(125, 21)
        Me.volbasmazatgoodvfin.TabIndex = 4
        '
        'volbastartovistfinale
        '
        Me.volbastartovistfinale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbastartovistfinale.FormattingEnabled = True
        Me.volbastartovistfinale.Location = New System.Drawing.Point(10, 101)
        Me.volbastartovistfinale.Name = "volbastartovistfinale"
        Me.volbastartovistfinale.Size = New System.Drawing.Size(265, 21)
        Me.volbastartovistfinale.TabIndex = 5
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.skupinovevztahy)
        Me.GroupBox28.Controls.Add(Me.Label1000)
        Me.GroupBox28.Controls.Add(Me.prvniposlednibox)
        Me.GroupBox28.Controls.Add(Me.Label1032)
        Me.GroupBox28.Controls.Add(Me.styllosovani)
        Me.GroupBox28.Controls.Add(Me.Label1031)
        Me.GroupBox28.Location = New System.Drawing.Point(6, 301)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(285, 155)
        Me.GroupBox28.TabIndex = 2
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Rotace"
        '
        'Label1031
        '
        Me.Label1031.Location = New System.Drawing.Point(10, 20)
        Me.Label1031.Name = "Label1031"
        Me.Label1031.Size = New System.Drawing.Size(265, 13)
        Me.Label1031.TabIndex = 0
        Me.Label1031.Text = "Rotační matice"
        '
        'styllosovani
        '
        Me.styllosovani.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.styllosovani.FormattingEnabled = True
        Me.styllosovani.Location = New System.Drawing.Point(10, 36)
        Me.styllosovani.Name = "styllosovani"
        Me.styllosovani.Size = New System.Drawing.Size(265, 21)
        Me.styllosovani.TabIndex = 1
        '
        'Label1032
        '
        Me.Label1032.Location = New System.Drawing.Point(10, 63)
        Me.Label1032.Name = "Label1032"
        Me.Label1032.Size = New System.Drawing.Size(265, 13)
        Me.Label1032.TabIndex = 2
        Me.Label1032.Text = "První a poslední"
        '
        'prvniposlednibox
        '
        Me.prvniposlednibox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prvniposlednibox.FormattingEnabled = True
        Me.prvniposlednibox.Location = New System.Drawing.Point(10, 79)
        Me.prvniposlednibox.Name = "prvniposlednibox"
        Me.prvniposlednibox.Size = New System.Drawing.Size(265, 21)
        Me.prvniposlednibox.TabIndex = 3
        '
        'Label1000
        '
        Me.Label1000.Location = New System.Drawing.Point(10, 106)
        Me.Label1000.Name = "Label1000"
        Me.Label1000.Size = New System.Drawing.Size(265, 13)
        Me.Label1000.TabIndex = 4
        Me.Label1000.Text = "Vztahy ve skupinách"
        '
        'skupinovevztahy
        '
        Me.skupinovevztahy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.skupinovevztahy.FormattingEnabled = True
        Me.skupinovevztahy.Location = New System.Drawing.Point(10, 122)
        Me.skupinovevztahy.Name = "skupinovevztahy"
        Me.skupinovevztahy.Size = New System.Drawing.Size(265, 21)
        Me.skupinovevztahy.TabIndex = 5
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.finmaxsec)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.finmaxmin)
        Me.GroupBox5.Controls.Add(Me.finalmaxtime)
        Me.GroupBox5.Controls.Add(Me.basemaxsec)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.basemaxmin)
        Me.GroupBox5.Controls.Add(Me.basemaxtime)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 462)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(285, 80)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Maximální čas (min : s)"
        '
        'basemaxtime
        '
        Me.basemaxtime.Location = New System.Drawing.Point(10, 24)
        Me.basemaxtime.Name = "basemaxtime"
        Me.basemaxtime.Size = New System.Drawing.Size(160, 13)
        Me.basemaxtime.TabIndex = 0
        Me.basemaxtime.Text = "Základní kola"
        '
        'basemaxmin
        '
        Me.basemaxmin.Location = New System.Drawing.Point(175, 22)
        Me.basemaxmin.Name = "basemaxmin"
        Me.basemaxmin.Size = New System.Drawing.Size(45, 20)
        Me.basemaxmin.TabIndex = 1
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(222, 24)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(10, 13)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = ":"
        '
        'basemaxsec
        '
        Me.basemaxsec.Location = New System.Drawing.Point(230, 22)
        Me.basemaxsec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.basemaxsec.Name = "basemaxsec"
        Me.basemaxsec.Size = New System.Drawing.Size(45, 20)
        Me.basemaxsec.TabIndex = 3
        '
        'finalmaxtime
        '
        Me.finalmaxtime.Location = New System.Drawing.Point(10, 50)
        Me.finalmaxtime.Name = "finalmaxtime"
        Me.finalmaxtime.Size = New System.Drawing.Size(160, 13)
        Me.finalmaxtime.TabIndex = 4
        Me.finalmaxtime.Text = "Finálová kola"
        '
        'finmaxmin
        '
        Me.finmaxmin.Location = New System.Drawing.Point(175, 48)
        Me.finmaxmin.Name = "finmaxmin"
        Me.finmaxmin.Size = New System.Drawing.Size(45, 20)
        Me.finmaxmin.TabIndex = 5
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(222, 50)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(10, 13)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = ":"
        '
        'finmaxsec
        '
        Me.finmaxsec.Location = New System.Drawing.Point(230, 48)
        Me.finmaxsec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.finmaxsec.Name = "finmaxsec"
        Me.finmaxsec.Size = New System.Drawing.Size(45, 20)
        Me.finmaxsec.TabIndex = 7
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.ComboBox_shodabodu2)
        Me.GroupBox38.Controls.Add(Me.ComboBox_shodabodu1)
        Me.GroupBox38.Controls.Add(Me.Label40)
        Me.GroupBox38.Controls.Add(Me.ComboBox_pricitatpremie)
        Me.GroupBox38.Controls.Add(Me.Label24)
        Me.GroupBox38.Controls.Add(Me.ComboBox_zaokrouhlovatna)
        Me.GroupBox38.Controls.Add(Me.Label18)
        Me.GroupBox38.Controls.Add(Me.ComboBox_prepna1000celkove)
        Me.GroupBox38.Controls.Add(Me.Label61)
        Me.GroupBox38.Controls.Add(Me.ComboBox_prepocitavatna1000)
        Me.GroupBox38.Controls.Add(Me.Label60)
        Me.GroupBox38.Controls.Add(Me.Label27)
        Me.GroupBox38.Location = New System.Drawing.Point(297, 19)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(285, 228)
        Me.GroupBox38.TabIndex = 4
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Body a přepočet"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(10, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(265, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Přepočítávat na 1000"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(10, 42)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(135, 13)
        Me.Label60.TabIndex = 1
        Me.Label60.Text = "Kola"
        '
        'ComboBox_prepocitavatna1000
        '
        Me.ComboBox_prepocitavatna1000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_prepocitavatna1000.FormattingEnabled = True
        Me.ComboBox_prepocitavatna1000.Location = New System.Drawing.Point(150, 39)
        Me.ComboBox_prepocitavatna1000.Name = "ComboBox_prepocitavatna1000"
        Me.ComboBox_prepocitavatna1000.Size = New System.Drawing.Size(125, 21)
        Me.ComboBox_prepocitavatna1000.TabIndex = 2
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(10, 69)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(135, 13)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "Celkové výsledky"
        '
        'ComboBox_prepna1000celkove
        '
        Me.ComboBox_prepna1000celkove.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_prepna1000celkove.FormattingEnabled = True
        Me.ComboBox_prepna1000celkove.Location = New System.Drawing.Point(150, 66)
        Me.ComboBox_prepna1000celkove.Name = "ComboBox_prepna1000celkove"
        Me.ComboBox_prepna1000celkove.Size = New System.Drawing.Size(125, 21)
        Me.ComboBox_prepna1000celkove.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Zaokrouhlovat výsledky"
        '
        'ComboBox_zaokrouhlovatna
        '
        Me.ComboBox_zaokrouhlovatna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_zaokrouhlovatna.FormattingEnabled = True
        Me.ComboBox_zaokrouhlovatna.Items.AddRange(New Object() {"0 desetinných míst", "1 desetinné místo", "2 desetinná místa"})
        Me.ComboBox_zaokrouhlovatna.Location = New System.Drawing.Point(150, 93)
        Me.ComboBox_zaokrouhlovatna.Name = "ComboBox_zaokrouhlovatna"
        Me.ComboBox_zaokrouhlovatna.Size = New System.Drawing.Size(125, 21)
        Me.ComboBox_zaokrouhlovatna.TabIndex = 6
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 123)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(135, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Přičítat prémie"
        '
        'ComboBox_pricitatpremie
        '
        Me.ComboBox_pricitatpremie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_pricitatpremie.FormattingEnabled = True
        Me.ComboBox_pricitatpremie.Location = New System.Drawing.Point(150, 120)
        Me.ComboBox_pricitatpremie.Name = "ComboBox_pricitatpremie"
        Me.ComboBox_pricitatpremie.Size = New System.Drawing.Size(125, 21)
        Me.ComboBox_pricitatpremie.TabIndex = 8
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(10, 150)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(265, 13)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "Při shodě bodů"
        '
        'ComboBox_shodabodu1
        '
        Me.ComboBox_shodabodu1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_shodabodu1.FormattingEnabled = True
        Me.ComboBox_shodabodu1.Location = New System.Drawing.Point(10, 166)
        Me.ComboBox_shodabodu1.Name = "ComboBox_shodabodu1"
        Me.ComboBox_shodabodu1.Size = New System.Drawing.Size(265, 21)
        Me.ComboBox_shodabodu1.TabIndex = 10
        '
        'ComboBox_shodabodu2
        '
        Me.ComboBox_shodabodu2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_shodabodu2.FormattingEnabled = True
        Me.ComboBox_shodabodu2.Location = New System.Drawing.Point(10, 193)
        Me.ComboBox_shodabodu2.Name = "ComboBox_shodabodu2"
        Me.ComboBox_shodabodu2.Size = New System.Drawing.Size(265, 21)
        Me.ComboBox_shodabodu2.TabIndex = 11
        '
        'GroupBox_podrobnenastaveni
        '
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.faif5jzero)
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.fxj_pocitatdlestylu)
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.Label66)
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.fxj_pod)
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.Label65)
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.fxj_nad)
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.Label64)
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.fxj_vypinaci)
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.Label63)
        Me.GroupBox_podrobnenastaveni.Controls.Add(Me.useheight)
        Me.GroupBox_podrobnenastaveni.Location = New System.Drawing.Point(297, 253)
        Me.GroupBox_podrobnenastaveni.Name = "GroupBox_podrobnenastaveni"
        Me.GroupBox_podrobnenastaveni.Size = New System.Drawing.Size(285, 180)
        Me.GroupBox_podrobnenastaveni.TabIndex = 5
        Me.GroupBox_podrobnenastaveni.TabStop = False
        Me.GroupBox_podrobnenastaveni.Text = "Nastavení výšky (FAI)"
        '
        'useheight
        '
        Me.useheight.AutoSize = True
        Me.useheight.Location = New System.Drawing.Point(10, 20)
        Me.useheight.Name = "useheight"
        Me.useheight.Size = New System.Drawing.Size(90, 17)
        Me.useheight.TabIndex = 0
        Me.useheight.Text = "Měřit výšku"
        Me.useheight.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(10, 48)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(190, 13)
        Me.Label63.TabIndex = 1
        Me.Label63.Text = "Vypínací výška (m)"
        '
        'fxj_vypinaci
        '
        Me.fxj_vypinaci.Location = New System.Drawing.Point(205, 46)
        Me.fxj_vypinaci.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.fxj_vypinaci.Name = "fxj_vypinaci"
        Me.fxj_vypinaci.Size = New System.Drawing.Size(70, 20)
        Me.fxj_vypinaci.TabIndex = 2
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(10, 74)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(190, 13)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "Body za metr nad"
        '
        'fxj_nad
        '
        Me.fxj_nad.DecimalPlaces = 1
        Me.fxj_nad.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fxj_nad.Location = New System.Drawing.Point(205, 72)
        Me.fxj_nad.Name = "fxj_nad"
        Me.fxj_nad.Size = New System.Drawing.Size(70, 20)
        Me.fxj_nad.TabIndex = 4
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(10, 100)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(190, 13)
        Me.Label65.TabIndex = 5
        Me.Label65.Text = "Body za metr pod"
        '
        'fxj_pod
        '
        Me.fxj_pod.DecimalPlaces = 1
        Me.fxj_pod.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fxj_pod.Location = New System.Drawing.Point(205, 98)
        Me.fxj_pod.Name = "fxj_pod"
        Me.fxj_pod.Size = New System.Drawing.Size(70, 20)
        Me.fxj_pod.TabIndex = 6
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(10, 127)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(95, 13)
        Me.Label66.TabIndex = 7
        Me.Label66.Text = "Počítat"
        '
        'fxj_pocitatdlestylu
        '
        Me.fxj_pocitatdlestylu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fxj_pocitatdlestylu.FormattingEnabled = True
        Me.fxj_pocitatdlestylu.Location = New System.Drawing.Point(110, 124)
        Me.fxj_pocitatdlestylu.Name = "fxj_pocitatdlestylu"
        Me.fxj_pocitatdlestylu.Size = New System.Drawing.Size(165, 21)
        Me.fxj_pocitatdlestylu.TabIndex = 8
        '
        'faif5jzero
        '
        Me.faif5jzero.AutoSize = True
        Me.faif5jzero.Location = New System.Drawing.Point(10, 152)
        Me.faif5jzero.Name = "faif5jzero"
        Me.faif5jzero.Size = New System.Drawing.Size(108, 17)
        Me.faif5jzero.TabIndex = 9
        Me.faif5jzero.Text = "FAI F5J – nula"
        Me.faif5jzero.UseVisualStyleBackColor = True
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.useaircombatww1)
        Me.GroupBox46.Controls.Add(Me.useaircombat)
        Me.GroupBox46.Controls.Add(Me.useALES)
        Me.GroupBox46.Controls.Add(Me.useF3K)
        Me.GroupBox46.Controls.Add(Me.CheckBoxR3)
        Me.GroupBox46.Controls.Add(Me.CheckBoxR2)
        Me.GroupBox46.Controls.Add(Me.CheckBoxR1)
        Me.GroupBox46.Location = New System.Drawing.Point(297, 439)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(285, 190)
        Me.GroupBox46.TabIndex = 6
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Ostatní"
        '
        'CheckBoxR1
        '
        Me.CheckBoxR1.AutoSize = True
        Me.CheckBoxR1.Location = New System.Drawing.Point(10, 20)
        Me.CheckBoxR1.Name = "CheckBoxR1"
        Me.CheckBoxR1.Size = New System.Drawing.Size(146, 17)
        Me.CheckBoxR1.TabIndex = 0
        Me.CheckBoxR1.Text = "Automatické ukládání"
        Me.CheckBoxR1.UseVisualStyleBackColor = True
        '
        'CheckBoxR2
        '
        Me.CheckBoxR2.AutoSize = True
        Me.CheckBoxR2.Location = New System.Drawing.Point(10, 43)
        Me.CheckBoxR2.Name = "CheckBoxR2"
        Me.CheckBoxR2.Size = New System.Drawing.Size(139, 17)
        Me.CheckBoxR2.TabIndex = 1
        Me.CheckBoxR2.Text = "Kontrolovat licence"
        Me.CheckBoxR2.UseVisualStyleBackColor = True
        '
        'CheckBoxR3
        '
        Me.CheckBoxR3.AutoSize = True
        Me.CheckBoxR3.Location = New System.Drawing.Point(10, 66)
        Me.CheckBoxR3.Name = "CheckBoxR3"
        Me.CheckBoxR3.Size = New System.Drawing.Size(115, 17)
        Me.CheckBoxR3.TabIndex = 2
        Me.CheckBoxR3.Text = "Odpočítávat čas"
        Me.CheckBoxR3.UseVisualStyleBackColor = True
        '
        'useF3K
        '
        Me.useF3K.AutoSize = True
        Me.useF3K.Location = New System.Drawing.Point(10, 89)
        Me.useF3K.Name = "useF3K"
        Me.useF3K.Size = New System.Drawing.Size(40, 17)
        Me.useF3K.TabIndex = 3
        Me.useF3K.Text = "F3K"
        Me.useF3K.UseVisualStyleBackColor = True
        '
        'useALES
        '
        Me.useALES.AutoSize = True
        Me.useALES.Location = New System.Drawing.Point(10, 112)
        Me.useALES.Name = "useALES"
        Me.useALES.Size = New System.Drawing.Size(46, 17)
        Me.useALES.TabIndex = 4
        Me.useALES.Text = "ALES"
        Me.useALES.UseVisualStyleBackColor = True
        '
        'useaircombat
        '
        Me.useaircombat.AutoSize = True
        Me.useaircombat.Location = New System.Drawing.Point(10, 135)
        Me.useaircombat.Name = "useaircombat"
        Me.useaircombat.Size = New System.Drawing.Size(108, 17)
        Me.useaircombat.TabIndex = 5
        Me.useaircombat.Text = "Air combat WW2"
        Me.useaircombat.UseVisualStyleBackColor = True
        '
        'useaircombatww1
        '
        Me.useaircombatww1.AutoSize = True
        Me.useaircombatww1.Location = New System.Drawing.Point(10, 158)
        Me.useaircombatww1.Name = "useaircombatww1"
        Me.useaircombatww1.Size = New System.Drawing.Size(108, 17)
        Me.useaircombatww1.TabIndex = 6
        Me.useaircombatww1.Text = "Air combat WW1"
        Me.useaircombatww1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.obed_minut)
        Me.GroupBox7.Controls.Add(Me.obed_pokole)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.pauzamezikolama)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.pauzameziskupinama)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.ComboBoxMIN)
        Me.GroupBox7.Controls.Add(Me.ComboBoxHOD)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.casovenastaveni)
        Me.GroupBox7.Location = New System.Drawing.Point(588, 19)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(285, 165)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Časový rozvrh"
        '
        'casovenastaveni
        '
        Me.casovenastaveni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.casovenastaveni.FormattingEnabled = True
        Me.casovenastaveni.Location = New System.Drawing.Point(10, 20)
        Me.casovenastaveni.Name = "casovenastaveni"
        Me.casovenastaveni.Size = New System.Drawing.Size(265, 21)
        Me.casovenastaveni.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 50)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(135, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Start (h : min)"
        '
        'ComboBoxHOD
        '
        Me.ComboBoxHOD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHOD.FormattingEnabled = True
        Me.ComboBoxHOD.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxHOD.Location = New System.Drawing.Point(150, 47)
        Me.ComboBoxHOD.Name = "ComboBoxHOD"
        Me.ComboBoxHOD.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxHOD.TabIndex = 2
        '
        'ComboBoxMIN
        '
        Me.ComboBoxMIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMIN.FormattingEnabled = True
        Me.ComboBoxMIN.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.ComboBoxMIN.Location = New System.Drawing.Point(215, 47)
        Me.ComboBoxMIN.Name = "ComboBoxMIN"
        Me.ComboBoxMIN.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxMIN.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Pauza mezi skupinami"
        '
        'pauzameziskupinama
        '
        Me.pauzameziskupinama.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pauzameziskupinama.FormattingEnabled = True
        Me.pauzameziskupinama.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.pauzameziskupinama.Location = New System.Drawing.Point(150, 74)
        Me.pauzameziskupinama.Name = "pauzameziskupinama"
        Me.pauzameziskupinama.Size = New System.Drawing.Size(125, 21)
        Me.pauzameziskupinama.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(135, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Pauza mezi koly"
        '
        'pauzamezikolama
        '
        Me.pauzamezikolama.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pauzamezikolama.FormattingEnabled = True
        Me.pauzamezikolama.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120"})
        Me.pauzamezikolama.Location = New System.Drawing.Point(150, 101)
        Me.pauzamezikolama.Name = "pauzamezikolama"
        Me.pauzamezikolama.Size = New System.Drawing.Size(125, 21)
        Me.pauzamezikolama.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 131)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(135, 26)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Oběd po kole / minut"
        '
        'obed_pokole
        '
        Me.obed_pokole.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obed_pokole.FormattingEnabled = True
        Me.obed_pokole.Items.AddRange(New Object() {"bez oběda", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.obed_pokole.Location = New System.Drawing.Point(150, 128)
        Me.obed_pokole.Name = "obed_pokole"
        Me.obed_pokole.Size = New System.Drawing.Size(75, 21)
        Me.obed_pokole.TabIndex = 9
        '
        'obed_minut
        '
        Me.obed_minut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obed_minut.FormattingEnabled = True
        Me.obed_minut.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120"})
        Me.obed_minut.Location = New System.Drawing.Point(230, 128)
        Me.obed_minut.Name = "obed_minut"
        Me.obed_minut.Size = New System.Drawing.Size(45, 21)
        Me.obed_minut.TabIndex = 10
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.last10fins)
        Me.GroupBox6.Controls.Add(Me.last10finm)
        Me.GroupBox6.Controls.Add(Me.Label72)
        Me.GroupBox6.Controls.Add(Me.last10bases)
        Me.GroupBox6.Controls.Add(Me.last10basem)
        Me.GroupBox6.Controls.Add(Me.Label71)
        Me.GroupBox6.Controls.Add(Me.ComboBox_mp3_4)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.ComboBox_mp3_3)
        Me.GroupBox6.Controls.Add(Me.Label68)
        Me.GroupBox6.Controls.Add(Me.ComboBox_mp3_2)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.ComboBox_mp3_1)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.usemp3)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Location = New System.Drawing.Point(588, 190)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(285, 290)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Zvuky (mp3)"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(135, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Použít zvuky"
        '
        'usemp3
        '
        Me.usemp3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.usemp3.FormattingEnabled = True
        Me.usemp3.Location = New System.Drawing.Point(150, 20)
        Me.usemp3.Name = "usemp3"
        Me.usemp3.Size = New System.Drawing.Size(125, 21)
        Me.usemp3.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(10, 49)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(265, 13)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Základní kola"
        '
        'ComboBox_mp3_1
        '
        Me.ComboBox_mp3_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mp3_1.FormattingEnabled = True
        Me.ComboBox_mp3_1.Location = New System.Drawing.Point(10, 65)
        Me.ComboBox_mp3_1.Name = "ComboBox_mp3_1"
        Me.ComboBox_mp3_1.Size = New System.Drawing.Size(265, 21)
        Me.ComboBox_mp3_1.TabIndex = 3
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(10, 92)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(265, 13)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "Finálová kola"
        '
        'ComboBox_mp3_2
        '
        Me.ComboBox_mp3_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mp3_2.FormattingEnabled = True
        Me.ComboBox_mp3_2.Location = New System.Drawing.Point(10, 108)
        Me.ComboBox_mp3_2.Name = "ComboBox_mp3_2"
        Me.ComboBox_mp3_2.Size = New System.Drawing.Size(265, 21)
        Me.ComboBox_mp3_2.TabIndex = 5
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(10, 135)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(265, 13)
        Me.Label68.TabIndex = 6
        Me.Label68.Text = "Posledních 10 sekund"
        '
        'ComboBox_mp3_3
        '
        Me.ComboBox_mp3_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mp3_3.FormattingEnabled = True
        Me.ComboBox_mp3_3.Location = New System.Drawing.Point(10, 151)
        Me.ComboBox_mp3_3.Name = "ComboBox_mp3_3"
        Me.ComboBox_mp3_3.Size = New System.Drawing.Size(265, 21)
        Me.ComboBox_mp3_3.TabIndex = 7
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(10, 178)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(265, 13)
        Me.Label46.TabIndex = 8
        Me.Label46.Text = "Přípravný čas"
        '
        'ComboBox_mp3_4
        '
        Me.ComboBox_mp3_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mp3_4.FormattingEnabled = True
        Me.ComboBox_mp3_4.Location = New System.Drawing.Point(10, 194)
        Me.ComboBox_mp3_4.Name = "ComboBox_mp3_4"
        Me.ComboBox_mp3_4.Size = New System.Drawing.Size(265, 21)
        Me.ComboBox_mp3_4.TabIndex = 9
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(10, 228)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(170, 13)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "Základní kola (min : s)"
        '
        'last10basem
        '
        Me.last10basem.Location = New System.Drawing.Point(185, 226)
        Me.last10basem.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.last10basem.Name = "last10basem"
        Me.last10basem.Size = New System.Drawing.Size(45, 20)
        Me.last10basem.TabIndex = 11
        '
        'last10bases
        '
        Me.last10bases.Location = New System.Drawing.Point(230, 226)
        Me.last10bases.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.last10bases.Name = "last10bases"
        Me.last10bases.Size = New System.Drawing.Size(45, 20)
        Me.last10bases.TabIndex = 12
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(10, 256)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(170, 13)
        Me.Label72.TabIndex = 13
        Me.Label72.Text = "Finálová kola (min : s)"
        '
        'last10finm
        '
        Me.last10finm.Location = New System.Drawing.Point(185, 254)
        Me.last10finm.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.last10finm.Name = "last10finm"
        Me.last10finm.Size = New System.Drawing.Size(45, 20)
        Me.last10finm.TabIndex = 14
        '
        'last10fins
        '
        Me.last10fins.Location = New System.Drawing.Point(230, 254)
        Me.last10fins.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.last10fins.Name = "last10fins"
        Me.last10fins.Size = New System.Drawing.Size(45, 20)
        Me.last10fins.TabIndex = 15
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(744, 637)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(130, 28)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "Stránka 1"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button7)
        Me.GroupBox10.Controls.Add(Me.Panel10)
        Me.GroupBox10.Controls.Add(Me.Panel11)
        Me.GroupBox10.Controls.Add(Me.Panel12)
        Me.GroupBox10.Controls.Add(Me.Panel13)
        Me.GroupBox10.Controls.Add(Me.Panel14)
        Me.GroupBox10.Controls.Add(Me.Panel15)
        Me.GroupBox10.Controls.Add(Me.Panel16)
        Me.GroupBox10.Controls.Add(Me.Panel17)
        Me.GroupBox10.Controls.Add(Me.Panel18)
        Me.GroupBox10.Controls.Add(Me.Panel9)
        Me.GroupBox10.Controls.Add(Me.Panel8)
        Me.GroupBox10.Controls.Add(Me.Panel7)
        Me.GroupBox10.Controls.Add(Me.Panel6)
        Me.GroupBox10.Controls.Add(Me.Panel5)
        Me.GroupBox10.Controls.Add(Me.Panel4)
        Me.GroupBox10.Controls.Add(Me.Panel3)
        Me.GroupBox10.Controls.Add(Me.Panel2)
        Me.GroupBox10.Controls.Add(Me.Panel1)
        Me.GroupBox10.Location = New System.Drawing.Point(181, 13)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(880, 675)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Air combat"
        Me.GroupBox10.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.combatuseB1)
        Me.Panel1.Controls.Add(Me.combatuseA1)
        Me.Panel1.Controls.Add(Me.combatpoints1)
        Me.Panel1.Controls.Add(Me.combatpen1)
        Me.Panel1.Controls.Add(Me.kombatuse1)
        Me.Panel1.Location = New System.Drawing.Point(10, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 28)
        Me.Panel1.TabIndex = 0
        '
        'kombatuse1
        '
        Me.kombatuse1.AutoSize = False
        Me.kombatuse1.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse1.Name = "kombatuse1"
        Me.kombatuse1.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse1.TabIndex = 0
        Me.kombatuse1.Text = "Pravidlo 1"
        Me.kombatuse1.UseVisualStyleBackColor = True
        '
        'combatpen1
        '
        Me.combatpen1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen1.FormattingEnabled = True
        Me.combatpen1.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen1.Location = New System.Drawing.Point(160, 4)
        Me.combatpen1.Name = "combatpen1"
        Me.combatpen1.Size = New System.Drawing.Size(120, 21)
        Me.combatpen1.TabIndex = 1
        '
        'combatpoints1
        '
        Me.combatpoints1.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints1.Name = "combatpoints1"
        Me.combatpoints1.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints1.TabIndex = 2
        '
        'combatuseA1
        '
        Me.combatuseA1.AutoSize = True
        Me.combatuseA1.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA1.Name = "combatuseA1"
        Me.combatuseA1.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA1.TabIndex = 3
        Me.combatuseA1.TabStop = True
        Me.combatuseA1.Text = "A"
        Me.combatuseA1.UseVisualStyleBackColor = True
        '
        'combatuseB1
        '
        Me.combatuseB1.AutoSize = True
        Me.combatuseB1.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB1.Name = "combatuseB1"
        Me.combatuseB1.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB1.TabIndex = 4
        Me.combatuseB1.TabStop = True
        Me.combatuseB1.Text = "B"
        Me.combatuseB1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.combatuseB2)
        Me.Panel2.Controls.Add(Me.combatuseA2)
        Me.Panel2.Controls.Add(Me.combatpoints2)
        Me.Panel2.Controls.Add(Me.combatpen2)
        Me.Panel2.Controls.Add(Me.kombatuse2)
        Me.Panel2.Location = New System.Drawing.Point(10, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 28)
        Me.Panel2.TabIndex = 1
        '
        'kombatuse2
        '
        Me.kombatuse2.AutoSize = False
        Me.kombatuse2.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse2.Name = "kombatuse2"
        Me.kombatuse2.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse2.TabIndex = 0
        Me.kombatuse2.Text = "Pravidlo 2"
        Me.kombatuse2.UseVisualStyleBackColor = True
        '
        'combatpen2
        '
        Me.combatpen2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen2.FormattingEnabled = True
        Me.combatpen2.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen2.Location = New System.Drawing.Point(160, 4)
        Me.combatpen2.Name = "combatpen2"
        Me.combatpen2.Size = New System.Drawing.Size(120, 21)
        Me.combatpen2.TabIndex = 1
        '
        'combatpoints2
        '
        Me.combatpoints2.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints2.Name = "combatpoints2"
        Me.combatpoints2.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints2.TabIndex = 2
        '
        'combatuseA2
        '
        Me.combatuseA2.AutoSize = True
        Me.combatuseA2.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA2.Name = "combatuseA2"
        Me.combatuseA2.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA2.TabIndex = 3
        Me.combatuseA2.TabStop = True
        Me.combatuseA2.Text = "A"
        Me.combatuseA2.UseVisualStyleBackColor = True
        '
        'combatuseB2
        '
        Me.combatuseB2.AutoSize = True
        Me.combatuseB2.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB2.Name = "combatuseB2"
        Me.combatuseB2.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB2.TabIndex = 4
        Me.combatuseB2.TabStop = True
        Me.combatuseB2.Text = "B"
        Me.combatuseB2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.combatuseB3)
        Me.Panel3.Controls.Add(Me.combatuseA3)
        Me.Panel3.Controls.Add(Me.combatpoints3)
        Me.Panel3.Controls.Add(Me.combatpen3)
        Me.Panel3.Controls.Add(Me.kombatuse3)
        Me.Panel3.Location = New System.Drawing.Point(10, 80)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(520, 28)
        Me.Panel3.TabIndex = 2
        '
        'kombatuse3
        '
        Me.kombatuse3.AutoSize = False
        Me.kombatuse3.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse3.Name = "kombatuse3"
        Me.kombatuse3.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse3.TabIndex = 0
        Me.kombatuse3.Text = "Pravidlo 3"
        Me.kombatuse3.UseVisualStyleBackColor = True
        '
        'combatpen3
        '
        Me.combatpen3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen3.FormattingEnabled = True
        Me.combatpen3.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen3.Location = New System.Drawing.Point(160, 4)
        Me.combatpen3.Name = "combatpen3"
        Me.combatpen3.Size = New System.Drawing.Size(120, 21)
        Me.combatpen3.TabIndex = 1
        '
        'combatpoints3
        '
        Me.combatpoints3.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints3.Name = "combatpoints3"
        Me.combatpoints3.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints3.TabIndex = 2
        '
        'combatuseA3
        '
        Me.combatuseA3.AutoSize = True
        Me.combatuseA3.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA3.Name = "combatuseA3"
        Me.combatuseA3.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA3.TabIndex = 3
        Me.combatuseA3.TabStop = True
        Me.combatuseA3.Text = "A"
        Me.combatuseA3.UseVisualStyleBackColor = True
        '
        'combatuseB3
        '
        Me.combatuseB3.AutoSize = True
        Me.combatuseB3.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB3.Name = "combatuseB3"
        Me.combatuseB3.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB3.TabIndex = 4
        Me.combatuseB3.TabStop = True
        Me.combatuseB3.Text = "B"
        Me.combatuseB3.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.combatuseB4)
        Me.Panel4.Controls.Add(Me.combatuseA4)
        Me.Panel4.Controls.Add(Me.combatpoints4)
        Me.Panel4.Controls.Add(Me.combatpen4)
        Me.Panel4.Controls.Add(Me.kombatuse4)
        Me.Panel4.Location = New System.Drawing.Point(10, 110)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(520, 28)
        Me.Panel4.TabIndex = 3
        '
        'kombatuse4
        '
        Me.kombatuse4.AutoSize = False
        Me.kombatuse4.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse4.Name = "kombatuse4"
        Me.kombatuse4.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse4.TabIndex = 0
        Me.kombatuse4.Text = "Pravidlo 4"
        Me.kombatuse4.UseVisualStyleBackColor = True
        '
        'combatpen4
        '
        Me.combatpen4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen4.FormattingEnabled = True
        Me.combatpen4.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen4.Location = New System.Drawing.Point(160, 4)
        Me.combatpen4.Name = "combatpen4"
        Me.combatpen4.Size = New System.Drawing.Size(120, 21)
        Me.combatpen4.TabIndex = 1
        '
        'combatpoints4
        '
        Me.combatpoints4.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints4.Name = "combatpoints4"
        Me.combatpoints4.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints4.TabIndex = 2
        '
        'combatuseA4
        '
        Me.combatuseA4.AutoSize = True
        Me.combatuseA4.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA4.Name = "combatuseA4"
        Me.combatuseA4.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA4.TabIndex = 3
        Me.combatuseA4.TabStop = True
        Me.combatuseA4.Text = "A"
        Me.combatuseA4.UseVisualStyleBackColor = True
        '
        'combatuseB4
        '
        Me.combatuseB4.AutoSize = True
        Me.combatuseB4.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB4.Name = "combatuseB4"
        Me.combatuseB4.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB4.TabIndex = 4
        Me.combatuseB4.TabStop = True
        Me.combatuseB4.Text = "B"
        Me.combatuseB4.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.combatuseB5)
        Me.Panel5.Controls.Add(Me.combatuseA5)
        Me.Panel5.Controls.Add(Me.combatpoints5)
        Me.Panel5.Controls.Add(Me.combatpen5)
        Me.Panel5.Controls.Add(Me.kombatuse5)
        Me.Panel5.Location = New System.Drawing.Point(10, 140)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(520, 28)
        Me.Panel5.TabIndex = 4
        '
        'kombatuse5
        '
        Me.kombatuse5.AutoSize = False
        Me.kombatuse5.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse5.Name = "kombatuse5"
        Me.kombatuse5.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse5.TabIndex = 0
        Me.kombatuse5.Text = "Pravidlo 5"
        Me.kombatuse5.UseVisualStyleBackColor = True
        '
        'combatpen5
        '
        Me.combatpen5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen5.FormattingEnabled = True
        Me.combatpen5.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen5.Location = New System.Drawing.Point(160, 4)
        Me.combatpen5.Name = "combatpen5"
        Me.combatpen5.Size = New System.Drawing.Size(120, 21)
        Me.combatpen5.TabIndex = 1
        '
        'combatpoints5
        '
        Me.combatpoints5.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints5.Name = "combatpoints5"
        Me.combatpoints5.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints5.TabIndex = 2
        '
        'combatuseA5
        '
        Me.combatuseA5.AutoSize = True
        Me.combatuseA5.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA5.Name = "combatuseA5"
        Me.combatuseA5.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA5.TabIndex = 3
        Me.combatuseA5.TabStop = True
        Me.combatuseA5.Text = "A"
        Me.combatuseA5.UseVisualStyleBackColor = True
        '
        'combatuseB5
        '
        Me.combatuseB5.AutoSize = True
        Me.combatuseB5.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB5.Name = "combatuseB5"
        Me.combatuseB5.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB5.TabIndex = 4
        Me.combatuseB5.TabStop = True
        Me.combatuseB5.Text = "B"
        Me.combatuseB5.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.combatuseB6)
        Me.Panel6.Controls.Add(Me.combatuseA6)
        Me.Panel6.Controls.Add(Me.combatpoints6)
        Me.Panel6.Controls.Add(Me.combatpen6)
        Me.Panel6.Controls.Add(Me.kombatuse6)
        Me.Panel6.Location = New System.Drawing.Point(10, 170)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(520, 28)
        Me.Panel6.TabIndex = 5
        '
        'kombatuse6
        '
        Me.kombatuse6.AutoSize = False
        Me.kombatuse6.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse6.Name = "kombatuse6"
        Me.kombatuse6.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse6.TabIndex = 0
        Me.kombatuse6.Text = "Pravidlo 6"
        Me.kombatuse6.UseVisualStyleBackColor = True
        '
        'combatpen6
        '
        Me.combatpen6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen6.FormattingEnabled = True
        Me.combatpen6.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen6.Location = New System.Drawing.Point(160, 4)
        Me.combatpen6.Name = "combatpen6"
        Me.combatpen6.Size = New System.Drawing.Size(120, 21)
        Me.combatpen6.TabIndex = 1
        '
        'combatpoints6
        '
        Me.combatpoints6.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints6.Name = "combatpoints6"
        Me.combatpoints6.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints6.TabIndex = 2
        '
        'combatuseA6
        '
        Me.combatuseA6.AutoSize = True
        Me.combatuseA6.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA6.Name = "combatuseA6"
        Me.combatuseA6.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA6.TabIndex = 3
        Me.combatuseA6.TabStop = True
        Me.combatuseA6.Text = "A"
        Me.combatuseA6.UseVisualStyleBackColor = True
        '
        'combatuseB6
        '
        Me.combatuseB6.AutoSize = True
        Me.combatuseB6.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB6.Name = "combatuseB6"
        Me.combatuseB6.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB6.TabIndex = 4
        Me.combatuseB6.TabStop = True
        Me.combatuseB6.Text = "B"
        Me.combatuseB6.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.combatuseB7)
        Me.Panel7.Controls.Add(Me.combatuseA7)
        Me.Panel7.Controls.Add(Me.combatpoints7)
        Me.Panel7.Controls.Add(Me.combatpen7)
        Me.Panel7.Controls.Add(Me.kombatuse7)
        Me.Panel7.Location = New System.Drawing.Point(10, 200)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(520, 28)
        Me.Panel7.TabIndex = 6
        '
        'kombatuse7
        '
        Me.kombatuse7.AutoSize = False
        Me.kombatuse7.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse7.Name = "kombatuse7"
        Me.kombatuse7.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse7.TabIndex = 0
        Me.kombatuse7.Text = "Pravidlo 7"
        Me.kombatuse7.UseVisualStyleBackColor = True
        '
        'combatpen7
        '
        Me.combatpen7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen7.FormattingEnabled = True
        Me.combatpen7.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen7.Location = New System.Drawing.Point(160, 4)
        Me.combatpen7.Name = "combatpen7"
        Me.combatpen7.Size = New System.Drawing.Size(120, 21)
        Me.combatpen7.TabIndex = 1
        '
        'combatpoints7
        '
        Me.combatpoints7.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints7.Name = "combatpoints7"
        Me.combatpoints7.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints7.TabIndex = 2
        '
        'combatuseA7
        '
        Me.combatuseA7.AutoSize = True
        Me.combatuseA7.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA7.Name = "combatuseA7"
        Me.combatuseA7.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA7.TabIndex = 3
        Me.combatuseA7.TabStop = True
        Me.combatuseA7.Text = "A"
        Me.combatuseA7.UseVisualStyleBackColor = True
        '
        'combatuseB7
        '
        Me.combatuseB7.AutoSize = True
        Me.combatuseB7.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB7.Name = "combatuseB7"
        Me.combatuseB7.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB7.TabIndex = 4
        Me.combatuseB7.TabStop = True
        Me.combatuseB7.Text = "B"
        Me.combatuseB7.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.combatuseB8)
        Me.Panel8.Controls.Add(Me.combatuseA8)
        Me.Panel8.Controls.Add(Me.combatpoints8)
        Me.Panel8.Controls.Add(Me.combatpen8)
        Me.Panel8.Controls.Add(Me.kombatuse8)
        Me.Panel8.Location = New System.Drawing.Point(10, 230)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(520, 28)
        Me.Panel8.TabIndex = 7
        '
        'kombatuse8
        '
        Me.kombatuse8.AutoSize = False
        Me.kombatuse8.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse8.Name = "kombatuse8"
        Me.kombatuse8.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse8.TabIndex = 0
        Me.kombatuse8.Text = "Pravidlo 8"
        Me.kombatuse8.UseVisualStyleBackColor = True
        '
        'combatpen8
        '
        Me.combatpen8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen8.FormattingEnabled = True
        Me.combatpen8.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen8.Location = New System.Drawing.Point(160, 4)
        Me.combatpen8.Name = "combatpen8"
        Me.combatpen8.Size = New System.Drawing.Size(120, 21)
        Me.combatpen8.TabIndex = 1
        '
        'combatpoints8
        '
        Me.combatpoints8.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints8.Name = "combatpoints8"
        Me.combatpoints8.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints8.TabIndex = 2
        '
        'combatuseA8
        '
        Me.combatuseA8.AutoSize = True
        Me.combatuseA8.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA8.Name = "combatuseA8"
        Me.combatuseA8.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA8.TabIndex = 3
        Me.combatuseA8.TabStop = True
        Me.combatuseA8.Text = "A"
        Me.combatuseA8.UseVisualStyleBackColor = True
        '
        'combatuseB8
        '
        Me.combatuseB8.AutoSize = True
        Me.combatuseB8.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB8.Name = "combatuseB8"
        Me.combatuseB8.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB8.TabIndex = 4
        Me.combatuseB8.TabStop = True
        Me.combatuseB8.Text = "B"
        Me.combatuseB8.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.combatuseB9)
        Me.Panel9.Controls.Add(Me.combatuseA9)
        Me.Panel9.Controls.Add(Me.combatpoints9)
        Me.Panel9.Controls.Add(Me.combatpen9)
        Me.Panel9.Controls.Add(Me.kombatuse9)
        Me.Panel9.Location = New System.Drawing.Point(10, 260)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(520, 28)
        Me.Panel9.TabIndex = 8
        '
        'kombatuse9
        '
        Me.kombatuse9.AutoSize = False
        Me.kombatuse9.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse9.Name = "kombatuse9"
        Me.kombatuse9.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse9.TabIndex = 0
        Me.kombatuse9.Text = "Pravidlo 9"
        Me.kombatuse9.UseVisualStyleBackColor = True
        '
        'combatpen9
        '
        Me.combatpen9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen9.FormattingEnabled = True
        Me.combatpen9.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen9.Location = New System.Drawing.Point(160, 4)
        Me.combatpen9.Name = "combatpen9"
        Me.combatpen9.Size = New System.Drawing.Size(120, 21)
        Me.combatpen9.TabIndex = 1
        '
        'combatpoints9
        '
        Me.combatpoints9.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints9.Name = "combatpoints9"
        Me.combatpoints9.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints9.TabIndex = 2
        '
        'combatuseA9
        '
        Me.combatuseA9.AutoSize = True
        Me.combatuseA9.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA9.Name = "combatuseA9"
        Me.combatuseA9.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA9.TabIndex = 3
        Me.combatuseA9.TabStop = True
        Me.combatuseA9.Text = "A"
        Me.combatuseA9.UseVisualStyleBackColor = True
        '
        'combatuseB9
        '
        Me.combatuseB9.AutoSize = True
        Me.combatuseB9.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB9.Name = "combatuseB9"
        Me.combatuseB9.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB9.TabIndex = 4
        Me.combatuseB9.TabStop = True
        Me.combatuseB9.Text = "B"
        Me.combatuseB9.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.combatuseB10)
        Me.Panel18.Controls.Add(Me.combatuseA10)
        Me.Panel18.Controls.Add(Me.combatpoints10)
        Me.Panel18.Controls.Add(Me.combatpen10)
        Me.Panel18.Controls.Add(Me.kombatuse10)
        Me.Panel18.Location = New System.Drawing.Point(10, 290)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(520, 28)
        Me.Panel18.TabIndex = 9
        '
        'kombatuse10
        '
        Me.kombatuse10.AutoSize = False
        Me.kombatuse10.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse10.Name = "kombatuse10"
        Me.kombatuse10.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse10.TabIndex = 0
        Me.kombatuse10.Text = "Pravidlo 10"
        Me.kombatuse10.UseVisualStyleBackColor = True
        '
        'combatpen10
        '
        Me.combatpen10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen10.FormattingEnabled = True
        Me.combatpen10.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen10.Location = New System.Drawing.Point(160, 4)
        Me.combatpen10.Name = "combatpen10"
        Me.combatpen10.Size = New System.Drawing.Size(120, 21)
        Me.combatpen10.TabIndex = 1
        '
        'combatpoints10
        '
        Me.combatpoints10.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints10.Name = "combatpoints10"
        Me.combatpoints10.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints10.TabIndex = 2
        '
        'combatuseA10
        '
        Me.combatuseA10.AutoSize = True
        Me.combatuseA10.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA10.Name = "combatuseA10"
        Me.combatuseA10.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA10.TabIndex = 3
        Me.combatuseA10.TabStop = True
        Me.combatuseA10.Text = "A"
        Me.combatuseA10.UseVisualStyleBackColor = True
        '
        'combatuseB10
        '
        Me.combatuseB10.AutoSize = True
        Me.combatuseB10.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB10.Name = "combatuseB10"
        Me.combatuseB10.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB10.TabIndex = 4
        Me.combatuseB10.TabStop = True
        Me.combatuseB10.Text = "B"
        Me.combatuseB10.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.combatuseB11)
        Me.Panel17.Controls.Add(Me.combatuseA11)
        Me.Panel17.Controls.Add(Me.combatpoints11)
        Me.Panel17.Controls.Add(Me.combatpen11)
        Me.Panel17.Controls.Add(Me.kombatuse11)
        Me.Panel17.Location = New System.Drawing.Point(10, 320)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(520, 28)
        Me.Panel17.TabIndex = 10
        '
        'kombatuse11
        '
        Me.kombatuse11.AutoSize = False
        Me.kombatuse11.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse11.Name = "kombatuse11"
        Me.kombatuse11.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse11.TabIndex = 0
        Me.kombatuse11.Text = "Pravidlo 11"
        Me.kombatuse11.UseVisualStyleBackColor = True
        '
        'combatpen11
        '
        Me.combatpen11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen11.FormattingEnabled = True
        Me.combatpen11.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen11.Location = New System.Drawing.Point(160, 4)
        Me.combatpen11.Name = "combatpen11"
        Me.combatpen11.Size = New System.Drawing.Size(120, 21)
        Me.combatpen11.TabIndex = 1
        '
        'combatpoints11
        '
        Me.combatpoints11.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints11.Name = "combatpoints11"
        Me.combatpoints11.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints11.TabIndex = 2
        '
        'combatuseA11
        '
        Me.combatuseA11.AutoSize = True
        Me.combatuseA11.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA11.Name = "combatuseA11"
        Me.combatuseA11.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA11.TabIndex = 3
        Me.combatuseA11.TabStop = True
        Me.combatuseA11.Text = "A"
        Me.combatuseA11.UseVisualStyleBackColor = True
        '
        'combatuseB11
        '
        Me.combatuseB11.AutoSize = True
        Me.combatuseB11.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB11.Name = "combatuseB11"
        Me.combatuseB11.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB11.TabIndex = 4
        Me.combatuseB11.TabStop = True
        Me.combatuseB11.Text = "B"
        Me.combatuseB11.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.combatuseB12)
        Me.Panel16.Controls.Add(Me.combatuseA12)
        Me.Panel16.Controls.Add(Me.combatpoints12)
        Me.Panel16.Controls.Add(Me.combatpen12)
        Me.Panel16.Controls.Add(Me.kombatuse12)
        Me.Panel16.Location = New System.Drawing.Point(10, 350)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(520, 28)
        Me.Panel16.TabIndex = 11
        '
        'kombatuse12
        '
        Me.kombatuse12.AutoSize = False
        Me.kombatuse12.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse12.Name = "kombatuse12"
        Me.kombatuse12.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse12.TabIndex = 0
        Me.kombatuse12.Text = "Pravidlo 12"
        Me.kombatuse12.UseVisualStyleBackColor = True
        '
        'combatpen12
        '
        Me.combatpen12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen12.FormattingEnabled = True
        Me.combatpen12.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen12.Location = New System.Drawing.Point(160, 4)
        Me.combatpen12.Name = "combatpen12"
        Me.combatpen12.Size = New System.Drawing.Size(120, 21)
        Me.combatpen12.TabIndex = 1
        '
        'combatpoints12
        '
        Me.combatpoints12.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints12.Name = "combatpoints12"
        Me.combatpoints12.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints12.TabIndex = 2
        '
        'combatuseA12
        '
        Me.combatuseA12.AutoSize = True
        Me.combatuseA12.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA12.Name = "combatuseA12"
        Me.combatuseA12.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA12.TabIndex = 3
        Me.combatuseA12.TabStop = True
        Me.combatuseA12.Text = "A"
        Me.combatuseA12.UseVisualStyleBackColor = True
        '
        'combatuseB12
        '
        Me.combatuseB12.AutoSize = True
        Me.combatuseB12.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB12.Name = "combatuseB12"
        Me.combatuseB12.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB12.TabIndex = 4
        Me.combatuseB12.TabStop = True
        Me.combatuseB12.Text = "B"
        Me.combatuseB12.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.combatuseB13)
        Me.Panel15.Controls.Add(Me.combatuseA13)
        Me.Panel15.Controls.Add(Me.combatpoints13)
        Me.Panel15.Controls.Add(Me.combatpen13)
        Me.Panel15.Controls.Add(Me.kombatuse13)
        Me.Panel15.Location = New System.Drawing.Point(10, 380)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(520, 28)
        Me.Panel15.TabIndex = 12
        '
        'kombatuse13
        '
        Me.kombatuse13.AutoSize = False
        Me.kombatuse13.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse13.Name = "kombatuse13"
        Me.kombatuse13.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse13.TabIndex = 0
        Me.kombatuse13.Text = "Pravidlo 13"
        Me.kombatuse13.UseVisualStyleBackColor = True
        '
        'combatpen13
        '
        Me.combatpen13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen13.FormattingEnabled = True
        Me.combatpen13.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen13.Location = New System.Drawing.Point(160, 4)
        Me.combatpen13.Name = "combatpen13"
        Me.combatpen13.Size = New System.Drawing.Size(120, 21)
        Me.combatpen13.TabIndex = 1
        '
        'combatpoints13
        '
        Me.combatpoints13.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints13.Name = "combatpoints13"
        Me.combatpoints13.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints13.TabIndex = 2
        '
        'combatuseA13
        '
        Me.combatuseA13.AutoSize = True
        Me.combatuseA13.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA13.Name = "combatuseA13"
        Me.combatuseA13.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA13.TabIndex = 3
        Me.combatuseA13.TabStop = True
        Me.combatuseA13.Text = "A"
        Me.combatuseA13.UseVisualStyleBackColor = True
        '
        'combatuseB13
        '
        Me.combatuseB13.AutoSize = True
        Me.combatuseB13.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB13.Name = "combatuseB13"
        Me.combatuseB13.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB13.TabIndex = 4
        Me.combatuseB13.TabStop = True
        Me.combatuseB13.Text = "B"
        Me.combatuseB13.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.combatuseB14)
        Me.Panel14.Controls.Add(Me.combatuseA14)
        Me.Panel14.Controls.Add(Me.combatpoints14)
        Me.Panel14.Controls.Add(Me.combatpen14)
        Me.Panel14.Controls.Add(Me.kombatuse14)
        Me.Panel14.Location = New System.Drawing.Point(10, 410)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(520, 28)
        Me.Panel14.TabIndex = 13
        '
        'kombatuse14
        '
        Me.kombatuse14.AutoSize = False
        Me.kombatuse14.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse14.Name = "kombatuse14"
        Me.kombatuse14.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse14.TabIndex = 0
        Me.kombatuse14.Text = "Pravidlo 14"
        Me.kombatuse14.UseVisualStyleBackColor = True
        '
        'combatpen14
        '
        Me.combatpen14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen14.FormattingEnabled = True
        Me.combatpen14.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen14.Location = New System.Drawing.Point(160, 4)
        Me.combatpen14.Name = "combatpen14"
        Me.combatpen14.Size = New System.Drawing.Size(120, 21)
        Me.combatpen14.TabIndex = 1
        '
        'combatpoints14
        '
        Me.combatpoints14.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints14.Name = "combatpoints14"
        Me.combatpoints14.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints14.TabIndex = 2
        '
        'combatuseA14
        '
        Me.combatuseA14.AutoSize = True
        Me.combatuseA14.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA14.Name = "combatuseA14"
        Me.combatuseA14.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA14.TabIndex = 3
        Me.combatuseA14.TabStop = True
        Me.combatuseA14.Text = "A"
        Me.combatuseA14.UseVisualStyleBackColor = True
        '
        'combatuseB14
        '
        Me.combatuseB14.AutoSize = True
        Me.combatuseB14.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB14.Name = "combatuseB14"
        Me.combatuseB14.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB14.TabIndex = 4
        Me.combatuseB14.TabStop = True
        Me.combatuseB14.Text = "B"
        Me.combatuseB14.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.combatuseB15)
        Me.Panel13.Controls.Add(Me.combatuseA15)
        Me.Panel13.Controls.Add(Me.combatpoints15)
        Me.Panel13.Controls.Add(Me.combatpen15)
        Me.Panel13.Controls.Add(Me.kombatuse15)
        Me.Panel13.Location = New System.Drawing.Point(10, 440)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(520, 28)
        Me.Panel13.TabIndex = 14
        '
        'kombatuse15
        '
        Me.kombatuse15.AutoSize = False
        Me.kombatuse15.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse15.Name = "kombatuse15"
        Me.kombatuse15.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse15.TabIndex = 0
        Me.kombatuse15.Text = "Pravidlo 15"
        Me.kombatuse15.UseVisualStyleBackColor = True
        '
        'combatpen15
        '
        Me.combatpen15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen15.FormattingEnabled = True
        Me.combatpen15.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen15.Location = New System.Drawing.Point(160, 4)
        Me.combatpen15.Name = "combatpen15"
        Me.combatpen15.Size = New System.Drawing.Size(120, 21)
        Me.combatpen15.TabIndex = 1
        '
        'combatpoints15
        '
        Me.combatpoints15.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints15.Name = "combatpoints15"
        Me.combatpoints15.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints15.TabIndex = 2
        '
        'combatuseA15
        '
        Me.combatuseA15.AutoSize = True
        Me.combatuseA15.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA15.Name = "combatuseA15"
        Me.combatuseA15.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA15.TabIndex = 3
        Me.combatuseA15.TabStop = True
        Me.combatuseA15.Text = "A"
        Me.combatuseA15.UseVisualStyleBackColor = True
        '
        'combatuseB15
        '
        Me.combatuseB15.AutoSize = True
        Me.combatuseB15.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB15.Name = "combatuseB15"
        Me.combatuseB15.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB15.TabIndex = 4
        Me.combatuseB15.TabStop = True
        Me.combatuseB15.Text = "B"
        Me.combatuseB15.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.combatuseB16)
        Me.Panel12.Controls.Add(Me.combatuseA16)
        Me.Panel12.Controls.Add(Me.combatpoints16)
        Me.Panel12.Controls.Add(Me.combatpen16)
        Me.Panel12.Controls.Add(Me.kombatuse16)
        Me.Panel12.Location = New System.Drawing.Point(10, 470)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(520, 28)
        Me.Panel12.TabIndex = 15
        '
        'kombatuse16
        '
        Me.kombatuse16.AutoSize = False
        Me.kombatuse16.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse16.Name = "kombatuse16"
        Me.kombatuse16.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse16.TabIndex = 0
        Me.kombatuse16.Text = "Pravidlo 16"
        Me.kombatuse16.UseVisualStyleBackColor = True
        '
        'combatpen16
        '
        Me.combatpen16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen16.FormattingEnabled = True
        Me.combatpen16.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen16.Location = New System.Drawing.Point(160, 4)
        Me.combatpen16.Name = "combatpen16"
        Me.combatpen16.Size = New System.Drawing.Size(120, 21)
        Me.combatpen16.TabIndex = 1
        '
        'combatpoints16
        '
        Me.combatpoints16.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints16.Name = "combatpoints16"
        Me.combatpoints16.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints16.TabIndex = 2
        '
        'combatuseA16
        '
        Me.combatuseA16.AutoSize = True
        Me.combatuseA16.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA16.Name = "combatuseA16"
        Me.combatuseA16.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA16.TabIndex = 3
        Me.combatuseA16.TabStop = True
        Me.combatuseA16.Text = "A"
        Me.combatuseA16.UseVisualStyleBackColor = True
        '
        'combatuseB16
        '
        Me.combatuseB16.AutoSize = True
        Me.combatuseB16.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB16.Name = "combatuseB16"
        Me.combatuseB16.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB16.TabIndex = 4
        Me.combatuseB16.TabStop = True
        Me.combatuseB16.Text = "B"
        Me.combatuseB16.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.combatuseB17)
        Me.Panel11.Controls.Add(Me.combatuseA17)
        Me.Panel11.Controls.Add(Me.combatpoints17)
        Me.Panel11.Controls.Add(Me.combatpen17)
        Me.Panel11.Controls.Add(Me.kombatuse17)
        Me.Panel11.Location = New System.Drawing.Point(10, 500)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(520, 28)
        Me.Panel11.TabIndex = 16
        '
        'kombatuse17
        '
        Me.kombatuse17.AutoSize = False
        Me.kombatuse17.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse17.Name = "kombatuse17"
        Me.kombatuse17.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse17.TabIndex = 0
        Me.kombatuse17.Text = "Pravidlo 17"
        Me.kombatuse17.UseVisualStyleBackColor = True
        '
        'combatpen17
        '
        Me.combatpen17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen17.FormattingEnabled = True
        Me.combatpen17.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen17.Location = New System.Drawing.Point(160, 4)
        Me.combatpen17.Name = "combatpen17"
        Me.combatpen17.Size = New System.Drawing.Size(120, 21)
        Me.combatpen17.TabIndex = 1
        '
        'combatpoints17
        '
        Me.combatpoints17.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints17.Name = "combatpoints17"
        Me.combatpoints17.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints17.TabIndex = 2
        '
        'combatuseA17
        '
        Me.combatuseA17.AutoSize = True
        Me.combatuseA17.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA17.Name = "combatuseA17"
        Me.combatuseA17.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA17.TabIndex = 3
        Me.combatuseA17.TabStop = True
        Me.combatuseA17.Text = "A"
        Me.combatuseA17.UseVisualStyleBackColor = True
        '
        'combatuseB17
        '
        Me.combatuseB17.AutoSize = True
        Me.combatuseB17.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB17.Name = "combatuseB17"
        Me.combatuseB17.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB17.TabIndex = 4
        Me.combatuseB17.TabStop = True
        Me.combatuseB17.Text = "B"
        Me.combatuseB17.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.combatuseB18)
        Me.Panel10.Controls.Add(Me.combatuseA18)
        Me.Panel10.Controls.Add(Me.combatpoints18)
        Me.Panel10.Controls.Add(Me.combatpen18)
        Me.Panel10.Controls.Add(Me.kombatuse18)
        Me.Panel10.Location = New System.Drawing.Point(10, 530)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(520, 28)
        Me.Panel10.TabIndex = 17
        '
        'kombatuse18
        '
        Me.kombatuse18.AutoSize = False
        Me.kombatuse18.Location = New System.Drawing.Point(3, 6)
        Me.kombatuse18.Name = "kombatuse18"
        Me.kombatuse18.Size = New System.Drawing.Size(150, 17)
        Me.kombatuse18.TabIndex = 0
        Me.kombatuse18.Text = "Pravidlo 18"
        Me.kombatuse18.UseVisualStyleBackColor = True
        '
        'combatpen18
        '
        Me.combatpen18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combatpen18.FormattingEnabled = True
        Me.combatpen18.Items.AddRange(New Object() {"ne", "ano"})
        Me.combatpen18.Location = New System.Drawing.Point(160, 4)
        Me.combatpen18.Name = "combatpen18"
        Me.combatpen18.Size = New System.Drawing.Size(120, 21)
        Me.combatpen18.TabIndex = 1
        '
        'combatpoints18
        '
        Me.combatpoints18.Location = New System.Drawing.Point(290, 4)
        Me.combatpoints18.Name = "combatpoints18"
        Me.combatpoints18.Size = New System.Drawing.Size(60, 20)
        Me.combatpoints18.TabIndex = 2
        '
        'combatuseA18
        '
        Me.combatuseA18.AutoSize = True
        Me.combatuseA18.Location = New System.Drawing.Point(370, 6)
        Me.combatuseA18.Name = "combatuseA18"
        Me.combatuseA18.Size = New System.Drawing.Size(28, 17)
        Me.combatuseA18.TabIndex = 3
        Me.combatuseA18.TabStop = True
        Me.combatuseA18.Text = "A"
        Me.combatuseA18.UseVisualStyleBackColor = True
        '
        'combatuseB18
        '
        Me.combatuseB18.AutoSize = True
        Me.combatuseB18.Location = New System.Drawing.Point(420, 6)
        Me.combatuseB18.Name = "combatuseB18"
        Me.combatuseB18.Size = New System.Drawing.Size(28, 17)
        Me.combatuseB18.TabIndex = 4
        Me.combatuseB18.TabStop = True
        Me.combatuseB18.Text = "B"
        Me.combatuseB18.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(744, 637)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(130, 28)
        Me.Button7.TabIndex = 18
        Me.Button7.Text = "Stránka 2"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'categoryeditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1073, 700)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "categoryeditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editor kategorií"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox_podrobnenastaveni.ResumeLayout(False)
        Me.GroupBox_podrobnenastaveni.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.basemaxmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.basemaxsec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.finmaxmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.finmaxsec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxj_vypinaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxj_nad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxj_pod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.last10basem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.last10bases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.last10finm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.last10fins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
