<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class core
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ListBox1_seznamzavodniku = New System.Windows.Forms.ListBox()
        Me.btn_smazatvysledky = New System.Windows.Forms.Button()
        Me.btn_pridatzavodniky = New System.Windows.Forms.Button()
        Me.lbl_volbakategorie = New System.Windows.Forms.Label()
        Me.volbakategorie = New System.Windows.Forms.ComboBox()
        Me.lbl_volbakol = New System.Windows.Forms.Label()
        Me.volbakol = New System.Windows.Forms.ComboBox()
        Me.lbl_volbastartovistzakl = New System.Windows.Forms.Label()
        Me.volbastartovistzakl = New System.Windows.Forms.ComboBox()
        Me.lbl_volbastartovistfinale = New System.Windows.Forms.Label()
        Me.volbastartovistfinale = New System.Windows.Forms.ComboBox()
        Me.lbl_styllosovani = New System.Windows.Forms.Label()
        Me.styllosovani = New System.Windows.Forms.ComboBox()
        Me.lbl_prvniposlednibox = New System.Windows.Forms.Label()
        Me.prvniposlednibox = New System.Windows.Forms.ComboBox()
        Me.lbl_skupinovevztahy = New System.Windows.Forms.Label()
        Me.skupinovevztahy = New System.Windows.Forms.ComboBox()
        Me.lbl_volbasmazatpoorvzakl = New System.Windows.Forms.Label()
        Me.volbasmazatpoorvzakl = New System.Windows.Forms.ComboBox()
        Me.lbl_volbasmazatgoodvzakl = New System.Windows.Forms.Label()
        Me.volbasmazatgoodvzakl = New System.Windows.Forms.ComboBox()
        Me.lbl_volbafinale = New System.Windows.Forms.Label()
        Me.volbafinale = New System.Windows.Forms.ComboBox()
        Me.lbl_volbasmazatpoorvfin = New System.Windows.Forms.Label()
        Me.volbasmazatpoorvfin = New System.Windows.Forms.ComboBox()
        Me.lbl_volbasmazatgoodvfin = New System.Windows.Forms.Label()
        Me.volbasmazatgoodvfin = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_shodabodu1 = New System.Windows.Forms.Label()
        Me.ComboBox_shodabodu1 = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_shodabodu2 = New System.Windows.Forms.Label()
        Me.ComboBox_shodabodu2 = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_prepocitavatna1000 = New System.Windows.Forms.Label()
        Me.ComboBox_prepocitavatna1000 = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_prepna1000celkove = New System.Windows.Forms.Label()
        Me.ComboBox_prepna1000celkove = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_pricitatpremie = New System.Windows.Forms.Label()
        Me.ComboBox_pricitatpremie = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_zaokrouhlovatna = New System.Windows.Forms.Label()
        Me.ComboBox_zaokrouhlovatna = New System.Windows.Forms.ComboBox()
        Me.lbl_casovenastaveni = New System.Windows.Forms.Label()
        Me.casovenastaveni = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBoxHOD = New System.Windows.Forms.Label()
        Me.ComboBoxHOD = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBoxMIN = New System.Windows.Forms.Label()
        Me.ComboBoxMIN = New System.Windows.Forms.ComboBox()
        Me.lbl_pauzameziskupinama = New System.Windows.Forms.Label()
        Me.pauzameziskupinama = New System.Windows.Forms.ComboBox()
        Me.lbl_pauzamezikolama = New System.Windows.Forms.Label()
        Me.pauzamezikolama = New System.Windows.Forms.ComboBox()
        Me.lbl_obed_pokole = New System.Windows.Forms.Label()
        Me.obed_pokole = New System.Windows.Forms.ComboBox()
        Me.lbl_obed_minut = New System.Windows.Forms.Label()
        Me.obed_minut = New System.Windows.Forms.ComboBox()
        Me.lbl_usemp3 = New System.Windows.Forms.Label()
        Me.usemp3 = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_mp3_1 = New System.Windows.Forms.Label()
        Me.ComboBox_mp3_1 = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_mp3_2 = New System.Windows.Forms.Label()
        Me.ComboBox_mp3_2 = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_mp3_3 = New System.Windows.Forms.Label()
        Me.ComboBox_mp3_3 = New System.Windows.Forms.ComboBox()
        Me.lbl_ComboBox_mp3_4 = New System.Windows.Forms.Label()
        Me.ComboBox_mp3_4 = New System.Windows.Forms.ComboBox()
        Me.lbl_last10basem = New System.Windows.Forms.Label()
        Me.last10basem = New System.Windows.Forms.NumericUpDown()
        Me.lbl_last10bases = New System.Windows.Forms.Label()
        Me.last10bases = New System.Windows.Forms.NumericUpDown()
        Me.lbl_last10finm = New System.Windows.Forms.Label()
        Me.last10finm = New System.Windows.Forms.NumericUpDown()
        Me.lbl_last10fins = New System.Windows.Forms.Label()
        Me.last10fins = New System.Windows.Forms.NumericUpDown()
        Me.lbl_fxj_pocitatdlestylu = New System.Windows.Forms.Label()
        Me.fxj_pocitatdlestylu = New System.Windows.Forms.ComboBox()
        Me.lbl_fxj_vypinaci = New System.Windows.Forms.Label()
        Me.fxj_vypinaci = New System.Windows.Forms.NumericUpDown()
        Me.lbl_fxj_nad = New System.Windows.Forms.Label()
        Me.fxj_nad = New System.Windows.Forms.NumericUpDown()
        Me.lbl_fxj_pod = New System.Windows.Forms.Label()
        Me.fxj_pod = New System.Windows.Forms.NumericUpDown()
        Me.lbl_rseadress = New System.Windows.Forms.Label()
        Me.rseadress = New System.Windows.Forms.TextBox()
        Me.variabilnikonce = New System.Windows.Forms.CheckBox()
        Me.CheckBoxR1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxR2 = New System.Windows.Forms.CheckBox()
        Me.reversetime = New System.Windows.Forms.CheckBox()
        Me.faif5jzero = New System.Windows.Forms.CheckBox()
        Me.btn_ulozitnastaveni = New System.Windows.Forms.Button()
        Me.btn_letoveulohy = New System.Windows.Forms.Button()
        Me.lbl_TextBox21 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox22 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox23 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox24 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox25 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox26 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox27 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox28 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox29 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox30 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox31 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox32 = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.lbl_TextBox33 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.last10basem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.last10bases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.last10finm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.last10fins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxj_vypinaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxj_nad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fxj_pod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 580)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ListBox1_seznamzavodniku)
        Me.TabPage1.Controls.Add(Me.btn_smazatvysledky)
        Me.TabPage1.Controls.Add(Me.btn_pridatzavodniky)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(992, 554)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Soutěžící"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lbl_volbakategorie)
        Me.TabPage2.Controls.Add(Me.volbakategorie)
        Me.TabPage2.Controls.Add(Me.lbl_volbakol)
        Me.TabPage2.Controls.Add(Me.volbakol)
        Me.TabPage2.Controls.Add(Me.lbl_volbastartovistzakl)
        Me.TabPage2.Controls.Add(Me.volbastartovistzakl)
        Me.TabPage2.Controls.Add(Me.lbl_volbastartovistfinale)
        Me.TabPage2.Controls.Add(Me.volbastartovistfinale)
        Me.TabPage2.Controls.Add(Me.lbl_styllosovani)
        Me.TabPage2.Controls.Add(Me.styllosovani)
        Me.TabPage2.Controls.Add(Me.lbl_prvniposlednibox)
        Me.TabPage2.Controls.Add(Me.prvniposlednibox)
        Me.TabPage2.Controls.Add(Me.lbl_skupinovevztahy)
        Me.TabPage2.Controls.Add(Me.skupinovevztahy)
        Me.TabPage2.Controls.Add(Me.lbl_volbasmazatpoorvzakl)
        Me.TabPage2.Controls.Add(Me.volbasmazatpoorvzakl)
        Me.TabPage2.Controls.Add(Me.lbl_volbasmazatgoodvzakl)
        Me.TabPage2.Controls.Add(Me.volbasmazatgoodvzakl)
        Me.TabPage2.Controls.Add(Me.lbl_volbafinale)
        Me.TabPage2.Controls.Add(Me.volbafinale)
        Me.TabPage2.Controls.Add(Me.lbl_volbasmazatpoorvfin)
        Me.TabPage2.Controls.Add(Me.volbasmazatpoorvfin)
        Me.TabPage2.Controls.Add(Me.lbl_volbasmazatgoodvfin)
        Me.TabPage2.Controls.Add(Me.volbasmazatgoodvfin)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_shodabodu1)
        Me.TabPage2.Controls.Add(Me.ComboBox_shodabodu1)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_shodabodu2)
        Me.TabPage2.Controls.Add(Me.ComboBox_shodabodu2)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_prepocitavatna1000)
        Me.TabPage2.Controls.Add(Me.ComboBox_prepocitavatna1000)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_prepna1000celkove)
        Me.TabPage2.Controls.Add(Me.ComboBox_prepna1000celkove)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_pricitatpremie)
        Me.TabPage2.Controls.Add(Me.ComboBox_pricitatpremie)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_zaokrouhlovatna)
        Me.TabPage2.Controls.Add(Me.ComboBox_zaokrouhlovatna)
        Me.TabPage2.Controls.Add(Me.lbl_casovenastaveni)
        Me.TabPage2.Controls.Add(Me.casovenastaveni)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBoxHOD)
        Me.TabPage2.Controls.Add(Me.ComboBoxHOD)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBoxMIN)
        Me.TabPage2.Controls.Add(Me.ComboBoxMIN)
        Me.TabPage2.Controls.Add(Me.lbl_pauzameziskupinama)
        Me.TabPage2.Controls.Add(Me.pauzameziskupinama)
        Me.TabPage2.Controls.Add(Me.lbl_pauzamezikolama)
        Me.TabPage2.Controls.Add(Me.pauzamezikolama)
        Me.TabPage2.Controls.Add(Me.lbl_obed_pokole)
        Me.TabPage2.Controls.Add(Me.obed_pokole)
        Me.TabPage2.Controls.Add(Me.lbl_obed_minut)
        Me.TabPage2.Controls.Add(Me.obed_minut)
        Me.TabPage2.Controls.Add(Me.lbl_usemp3)
        Me.TabPage2.Controls.Add(Me.usemp3)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_mp3_1)
        Me.TabPage2.Controls.Add(Me.ComboBox_mp3_1)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_mp3_2)
        Me.TabPage2.Controls.Add(Me.ComboBox_mp3_2)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_mp3_3)
        Me.TabPage2.Controls.Add(Me.ComboBox_mp3_3)
        Me.TabPage2.Controls.Add(Me.lbl_ComboBox_mp3_4)
        Me.TabPage2.Controls.Add(Me.ComboBox_mp3_4)
        Me.TabPage2.Controls.Add(Me.lbl_last10basem)
        Me.TabPage2.Controls.Add(Me.last10basem)
        Me.TabPage2.Controls.Add(Me.lbl_last10bases)
        Me.TabPage2.Controls.Add(Me.last10bases)
        Me.TabPage2.Controls.Add(Me.lbl_last10finm)
        Me.TabPage2.Controls.Add(Me.last10finm)
        Me.TabPage2.Controls.Add(Me.lbl_last10fins)
        Me.TabPage2.Controls.Add(Me.last10fins)
        Me.TabPage2.Controls.Add(Me.lbl_fxj_pocitatdlestylu)
        Me.TabPage2.Controls.Add(Me.fxj_pocitatdlestylu)
        Me.TabPage2.Controls.Add(Me.lbl_fxj_vypinaci)
        Me.TabPage2.Controls.Add(Me.fxj_vypinaci)
        Me.TabPage2.Controls.Add(Me.lbl_fxj_nad)
        Me.TabPage2.Controls.Add(Me.fxj_nad)
        Me.TabPage2.Controls.Add(Me.lbl_fxj_pod)
        Me.TabPage2.Controls.Add(Me.fxj_pod)
        Me.TabPage2.Controls.Add(Me.lbl_rseadress)
        Me.TabPage2.Controls.Add(Me.rseadress)
        Me.TabPage2.Controls.Add(Me.variabilnikonce)
        Me.TabPage2.Controls.Add(Me.CheckBoxR1)
        Me.TabPage2.Controls.Add(Me.CheckBoxR2)
        Me.TabPage2.Controls.Add(Me.reversetime)
        Me.TabPage2.Controls.Add(Me.faif5jzero)
        Me.TabPage2.Controls.Add(Me.btn_ulozitnastaveni)
        Me.TabPage2.Controls.Add(Me.btn_letoveulohy)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(992, 554)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Nastavení"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lbl_TextBox21)
        Me.TabPage3.Controls.Add(Me.TextBox21)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox22)
        Me.TabPage3.Controls.Add(Me.TextBox22)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox23)
        Me.TabPage3.Controls.Add(Me.TextBox23)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox24)
        Me.TabPage3.Controls.Add(Me.TextBox24)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox25)
        Me.TabPage3.Controls.Add(Me.TextBox25)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox26)
        Me.TabPage3.Controls.Add(Me.TextBox26)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox27)
        Me.TabPage3.Controls.Add(Me.TextBox27)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox28)
        Me.TabPage3.Controls.Add(Me.TextBox28)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox29)
        Me.TabPage3.Controls.Add(Me.TextBox29)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox30)
        Me.TabPage3.Controls.Add(Me.TextBox30)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox31)
        Me.TabPage3.Controls.Add(Me.TextBox31)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox32)
        Me.TabPage3.Controls.Add(Me.TextBox32)
        Me.TabPage3.Controls.Add(Me.lbl_TextBox33)
        Me.TabPage3.Controls.Add(Me.TextBox33)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(992, 554)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Soutěž"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(992, 554)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Výsledky"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(992, 554)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Čas"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ListBox1_seznamzavodniku
        '
        Me.ListBox1_seznamzavodniku.FormattingEnabled = True
        Me.ListBox1_seznamzavodniku.Location = New System.Drawing.Point(10, 10)
        Me.ListBox1_seznamzavodniku.Size = New System.Drawing.Size(300, 524)
        Me.ListBox1_seznamzavodniku.Name = "ListBox1_seznamzavodniku"
        Me.ListBox1_seznamzavodniku.TabIndex = 0
        '
        'btn_smazatvysledky
        '
        Me.btn_smazatvysledky.Location = New System.Drawing.Point(330, 10)
        Me.btn_smazatvysledky.Size = New System.Drawing.Size(200, 28)
        Me.btn_smazatvysledky.Text = "Smazat všechny výsledky"
        Me.btn_smazatvysledky.UseVisualStyleBackColor = True
        Me.btn_smazatvysledky.Name = "btn_smazatvysledky"
        Me.btn_smazatvysledky.TabIndex = 1
        '
        'btn_pridatzavodniky
        '
        Me.btn_pridatzavodniky.Location = New System.Drawing.Point(330, 45)
        Me.btn_pridatzavodniky.Size = New System.Drawing.Size(200, 28)
        Me.btn_pridatzavodniky.Text = "Přidat soutěžící"
        Me.btn_pridatzavodniky.UseVisualStyleBackColor = True
        Me.btn_pridatzavodniky.Name = "btn_pridatzavodniky"
        Me.btn_pridatzavodniky.TabIndex = 2
        '
        'lbl_volbakategorie
        '
        Me.lbl_volbakategorie.AutoSize = True
        Me.lbl_volbakategorie.Location = New System.Drawing.Point(10, 15)
        Me.lbl_volbakategorie.Size = New System.Drawing.Size(150, 13)
        Me.lbl_volbakategorie.Text = "Kategorie"
        Me.lbl_volbakategorie.Name = "lbl_volbakategorie"
        Me.lbl_volbakategorie.TabIndex = 2
        '
        'volbakategorie
        '
        Me.volbakategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbakategorie.FormattingEnabled = True
        Me.volbakategorie.Location = New System.Drawing.Point(175, 12)
        Me.volbakategorie.Size = New System.Drawing.Size(150, 21)
        Me.volbakategorie.Name = "volbakategorie"
        Me.volbakategorie.TabIndex = 3
        '
        'lbl_volbakol
        '
        Me.lbl_volbakol.AutoSize = True
        Me.lbl_volbakol.Location = New System.Drawing.Point(10, 41)
        Me.lbl_volbakol.Size = New System.Drawing.Size(150, 13)
        Me.lbl_volbakol.Text = "Počet základních kol"
        Me.lbl_volbakol.Name = "lbl_volbakol"
        Me.lbl_volbakol.TabIndex = 4
        '
        'volbakol
        '
        Me.volbakol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbakol.FormattingEnabled = True
        Me.volbakol.Location = New System.Drawing.Point(175, 38)
        Me.volbakol.Size = New System.Drawing.Size(150, 21)
        Me.volbakol.Name = "volbakol"
        Me.volbakol.TabIndex = 5
        '
        'lbl_volbastartovistzakl
        '
        Me.lbl_volbastartovistzakl.AutoSize = True
        Me.lbl_volbastartovistzakl.Location = New System.Drawing.Point(10, 67)
        Me.lbl_volbastartovistzakl.Size = New System.Drawing.Size(150, 13)
        Me.lbl_volbastartovistzakl.Text = "Startoviště v základu"
        Me.lbl_volbastartovistzakl.Name = "lbl_volbastartovistzakl"
        Me.lbl_volbastartovistzakl.TabIndex = 6
        '
        'volbastartovistzakl
        '
        Me.volbastartovistzakl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbastartovistzakl.FormattingEnabled = True
        Me.volbastartovistzakl.Location = New System.Drawing.Point(175, 64)
        Me.volbastartovistzakl.Size = New System.Drawing.Size(150, 21)
        Me.volbastartovistzakl.Name = "volbastartovistzakl"
        Me.volbastartovistzakl.TabIndex = 7
        '
        'lbl_volbastartovistfinale
        '
        Me.lbl_volbastartovistfinale.AutoSize = True
        Me.lbl_volbastartovistfinale.Location = New System.Drawing.Point(10, 93)
        Me.lbl_volbastartovistfinale.Size = New System.Drawing.Size(150, 13)
        Me.lbl_volbastartovistfinale.Text = "Startoviště ve finále"
        Me.lbl_volbastartovistfinale.Name = "lbl_volbastartovistfinale"
        Me.lbl_volbastartovistfinale.TabIndex = 8
        '
        'volbastartovistfinale
        '
        Me.volbastartovistfinale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbastartovistfinale.FormattingEnabled = True
        Me.volbastartovistfinale.Location = New System.Drawing.Point(175, 90)
        Me.volbastartovistfinale.Size = New System.Drawing.Size(150, 21)
        Me.volbastartovistfinale.Name = "volbastartovistfinale"
        Me.volbastartovistfinale.TabIndex = 9
        '
        'lbl_styllosovani
        '
        Me.lbl_styllosovani.AutoSize = True
        Me.lbl_styllosovani.Location = New System.Drawing.Point(10, 119)
        Me.lbl_styllosovani.Size = New System.Drawing.Size(150, 13)
        Me.lbl_styllosovani.Text = "Styl losování"
        Me.lbl_styllosovani.Name = "lbl_styllosovani"
        Me.lbl_styllosovani.TabIndex = 10
        '
        'styllosovani
        '
        Me.styllosovani.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.styllosovani.FormattingEnabled = True
        Me.styllosovani.Location = New System.Drawing.Point(175, 116)
        Me.styllosovani.Size = New System.Drawing.Size(150, 21)
        Me.styllosovani.Name = "styllosovani"
        Me.styllosovani.TabIndex = 11
        '
        'lbl_prvniposlednibox
        '
        Me.lbl_prvniposlednibox.AutoSize = True
        Me.lbl_prvniposlednibox.Location = New System.Drawing.Point(10, 145)
        Me.lbl_prvniposlednibox.Size = New System.Drawing.Size(150, 13)
        Me.lbl_prvniposlednibox.Text = "První a poslední"
        Me.lbl_prvniposlednibox.Name = "lbl_prvniposlednibox"
        Me.lbl_prvniposlednibox.TabIndex = 12
        '
        'prvniposlednibox
        '
        Me.prvniposlednibox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prvniposlednibox.FormattingEnabled = True
        Me.prvniposlednibox.Location = New System.Drawing.Point(175, 142)
        Me.prvniposlednibox.Size = New System.Drawing.Size(150, 21)
        Me.prvniposlednibox.Name = "prvniposlednibox"
        Me.prvniposlednibox.TabIndex = 13
        '
        'lbl_skupinovevztahy
        '
        Me.lbl_skupinovevztahy.AutoSize = True
        Me.lbl_skupinovevztahy.Location = New System.Drawing.Point(10, 171)
        Me.lbl_skupinovevztahy.Size = New System.Drawing.Size(150, 13)
        Me.lbl_skupinovevztahy.Text = "Vztahy ve skupinách"
        Me.lbl_skupinovevztahy.Name = "lbl_skupinovevztahy"
        Me.lbl_skupinovevztahy.TabIndex = 14
        '
        'skupinovevztahy
        '
        Me.skupinovevztahy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.skupinovevztahy.FormattingEnabled = True
        Me.skupinovevztahy.Location = New System.Drawing.Point(175, 168)
        Me.skupinovevztahy.Size = New System.Drawing.Size(150, 21)
        Me.skupinovevztahy.Name = "skupinovevztahy"
        Me.skupinovevztahy.TabIndex = 15
        '
        'lbl_volbasmazatpoorvzakl
        '
        Me.lbl_volbasmazatpoorvzakl.AutoSize = True
        Me.lbl_volbasmazatpoorvzakl.Location = New System.Drawing.Point(10, 197)
        Me.lbl_volbasmazatpoorvzakl.Size = New System.Drawing.Size(150, 13)
        Me.lbl_volbasmazatpoorvzakl.Text = "Škrtat nejhorší (základ)"
        Me.lbl_volbasmazatpoorvzakl.Name = "lbl_volbasmazatpoorvzakl"
        Me.lbl_volbasmazatpoorvzakl.TabIndex = 16
        '
        'volbasmazatpoorvzakl
        '
        Me.volbasmazatpoorvzakl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbasmazatpoorvzakl.FormattingEnabled = True
        Me.volbasmazatpoorvzakl.Location = New System.Drawing.Point(175, 194)
        Me.volbasmazatpoorvzakl.Size = New System.Drawing.Size(150, 21)
        Me.volbasmazatpoorvzakl.Name = "volbasmazatpoorvzakl"
        Me.volbasmazatpoorvzakl.TabIndex = 17
        '
        'lbl_volbasmazatgoodvzakl
        '
        Me.lbl_volbasmazatgoodvzakl.AutoSize = True
        Me.lbl_volbasmazatgoodvzakl.Location = New System.Drawing.Point(10, 223)
        Me.lbl_volbasmazatgoodvzakl.Size = New System.Drawing.Size(150, 13)
        Me.lbl_volbasmazatgoodvzakl.Text = "Škrtat nejlepší (základ)"
        Me.lbl_volbasmazatgoodvzakl.Name = "lbl_volbasmazatgoodvzakl"
        Me.lbl_volbasmazatgoodvzakl.TabIndex = 18
        '
        'volbasmazatgoodvzakl
        '
        Me.volbasmazatgoodvzakl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbasmazatgoodvzakl.FormattingEnabled = True
        Me.volbasmazatgoodvzakl.Location = New System.Drawing.Point(175, 220)
        Me.volbasmazatgoodvzakl.Size = New System.Drawing.Size(150, 21)
        Me.volbasmazatgoodvzakl.Name = "volbasmazatgoodvzakl"
        Me.volbasmazatgoodvzakl.TabIndex = 19
        '
        'lbl_volbafinale
        '
        Me.lbl_volbafinale.AutoSize = True
        Me.lbl_volbafinale.Location = New System.Drawing.Point(10, 249)
        Me.lbl_volbafinale.Size = New System.Drawing.Size(150, 13)
        Me.lbl_volbafinale.Text = "Finále"
        Me.lbl_volbafinale.Name = "lbl_volbafinale"
        Me.lbl_volbafinale.TabIndex = 20
        '
        'volbafinale
        '
        Me.volbafinale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbafinale.FormattingEnabled = True
        Me.volbafinale.Location = New System.Drawing.Point(175, 246)
        Me.volbafinale.Size = New System.Drawing.Size(150, 21)
        Me.volbafinale.Name = "volbafinale"
        Me.volbafinale.TabIndex = 21
        '
        'lbl_volbasmazatpoorvfin
        '
        Me.lbl_volbasmazatpoorvfin.AutoSize = True
        Me.lbl_volbasmazatpoorvfin.Location = New System.Drawing.Point(10, 275)
        Me.lbl_volbasmazatpoorvfin.Size = New System.Drawing.Size(150, 13)
        Me.lbl_volbasmazatpoorvfin.Text = "Škrtat nejhorší (finále)"
        Me.lbl_volbasmazatpoorvfin.Name = "lbl_volbasmazatpoorvfin"
        Me.lbl_volbasmazatpoorvfin.TabIndex = 22
        '
        'volbasmazatpoorvfin
        '
        Me.volbasmazatpoorvfin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbasmazatpoorvfin.FormattingEnabled = True
        Me.volbasmazatpoorvfin.Location = New System.Drawing.Point(175, 272)
        Me.volbasmazatpoorvfin.Size = New System.Drawing.Size(150, 21)
        Me.volbasmazatpoorvfin.Name = "volbasmazatpoorvfin"
        Me.volbasmazatpoorvfin.TabIndex = 23
        '
        'lbl_volbasmazatgoodvfin
        '
        Me.lbl_volbasmazatgoodvfin.AutoSize = True
        Me.lbl_volbasmazatgoodvfin.Location = New System.Drawing.Point(10, 301)
        Me.lbl_volbasmazatgoodvfin.Size = New System.Drawing.Size(150, 13)
        Me.lbl_volbasmazatgoodvfin.Text = "Škrtat nejlepší (finále)"
        Me.lbl_volbasmazatgoodvfin.Name = "lbl_volbasmazatgoodvfin"
        Me.lbl_volbasmazatgoodvfin.TabIndex = 24
        '
        'volbasmazatgoodvfin
        '
        Me.volbasmazatgoodvfin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbasmazatgoodvfin.FormattingEnabled = True
        Me.volbasmazatgoodvfin.Location = New System.Drawing.Point(175, 298)
        Me.volbasmazatgoodvfin.Size = New System.Drawing.Size(150, 21)
        Me.volbasmazatgoodvfin.Name = "volbasmazatgoodvfin"
        Me.volbasmazatgoodvfin.TabIndex = 25
        '
        'lbl_ComboBox_shodabodu1
        '
        Me.lbl_ComboBox_shodabodu1.AutoSize = True
        Me.lbl_ComboBox_shodabodu1.Location = New System.Drawing.Point(10, 327)
        Me.lbl_ComboBox_shodabodu1.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_shodabodu1.Text = "Shoda bodů 1"
        Me.lbl_ComboBox_shodabodu1.Name = "lbl_ComboBox_shodabodu1"
        Me.lbl_ComboBox_shodabodu1.TabIndex = 26
        '
        'ComboBox_shodabodu1
        '
        Me.ComboBox_shodabodu1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_shodabodu1.FormattingEnabled = True
        Me.ComboBox_shodabodu1.Location = New System.Drawing.Point(175, 324)
        Me.ComboBox_shodabodu1.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_shodabodu1.Name = "ComboBox_shodabodu1"
        Me.ComboBox_shodabodu1.TabIndex = 27
        '
        'lbl_ComboBox_shodabodu2
        '
        Me.lbl_ComboBox_shodabodu2.AutoSize = True
        Me.lbl_ComboBox_shodabodu2.Location = New System.Drawing.Point(10, 353)
        Me.lbl_ComboBox_shodabodu2.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_shodabodu2.Text = "Shoda bodů 2"
        Me.lbl_ComboBox_shodabodu2.Name = "lbl_ComboBox_shodabodu2"
        Me.lbl_ComboBox_shodabodu2.TabIndex = 28
        '
        'ComboBox_shodabodu2
        '
        Me.ComboBox_shodabodu2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_shodabodu2.FormattingEnabled = True
        Me.ComboBox_shodabodu2.Location = New System.Drawing.Point(175, 350)
        Me.ComboBox_shodabodu2.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_shodabodu2.Name = "ComboBox_shodabodu2"
        Me.ComboBox_shodabodu2.TabIndex = 29
        '
        'lbl_ComboBox_prepocitavatna1000
        '
        Me.lbl_ComboBox_prepocitavatna1000.AutoSize = True
        Me.lbl_ComboBox_prepocitavatna1000.Location = New System.Drawing.Point(340, 15)
        Me.lbl_ComboBox_prepocitavatna1000.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_prepocitavatna1000.Text = "Přepočet na 1000 (kola)"
        Me.lbl_ComboBox_prepocitavatna1000.Name = "lbl_ComboBox_prepocitavatna1000"
        Me.lbl_ComboBox_prepocitavatna1000.TabIndex = 30
        '
        'ComboBox_prepocitavatna1000
        '
        Me.ComboBox_prepocitavatna1000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_prepocitavatna1000.FormattingEnabled = True
        Me.ComboBox_prepocitavatna1000.Location = New System.Drawing.Point(505, 12)
        Me.ComboBox_prepocitavatna1000.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_prepocitavatna1000.Name = "ComboBox_prepocitavatna1000"
        Me.ComboBox_prepocitavatna1000.TabIndex = 31
        '
        'lbl_ComboBox_prepna1000celkove
        '
        Me.lbl_ComboBox_prepna1000celkove.AutoSize = True
        Me.lbl_ComboBox_prepna1000celkove.Location = New System.Drawing.Point(340, 41)
        Me.lbl_ComboBox_prepna1000celkove.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_prepna1000celkove.Text = "Přepočet na 1000 celkově"
        Me.lbl_ComboBox_prepna1000celkove.Name = "lbl_ComboBox_prepna1000celkove"
        Me.lbl_ComboBox_prepna1000celkove.TabIndex = 32
        '
        'ComboBox_prepna1000celkove
        '
        Me.ComboBox_prepna1000celkove.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_prepna1000celkove.FormattingEnabled = True
        Me.ComboBox_prepna1000celkove.Location = New System.Drawing.Point(505, 38)
        Me.ComboBox_prepna1000celkove.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_prepna1000celkove.Name = "ComboBox_prepna1000celkove"
        Me.ComboBox_prepna1000celkove.TabIndex = 33
        '
        'lbl_ComboBox_pricitatpremie
        '
        Me.lbl_ComboBox_pricitatpremie.AutoSize = True
        Me.lbl_ComboBox_pricitatpremie.Location = New System.Drawing.Point(340, 67)
        Me.lbl_ComboBox_pricitatpremie.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_pricitatpremie.Text = "Přičítat prémie"
        Me.lbl_ComboBox_pricitatpremie.Name = "lbl_ComboBox_pricitatpremie"
        Me.lbl_ComboBox_pricitatpremie.TabIndex = 34
        '
        'ComboBox_pricitatpremie
        '
        Me.ComboBox_pricitatpremie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_pricitatpremie.FormattingEnabled = True
        Me.ComboBox_pricitatpremie.Location = New System.Drawing.Point(505, 64)
        Me.ComboBox_pricitatpremie.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_pricitatpremie.Name = "ComboBox_pricitatpremie"
        Me.ComboBox_pricitatpremie.TabIndex = 35
        '
        'lbl_ComboBox_zaokrouhlovatna
        '
        Me.lbl_ComboBox_zaokrouhlovatna.AutoSize = True
        Me.lbl_ComboBox_zaokrouhlovatna.Location = New System.Drawing.Point(340, 93)
        Me.lbl_ComboBox_zaokrouhlovatna.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_zaokrouhlovatna.Text = "Zaokrouhlovat na"
        Me.lbl_ComboBox_zaokrouhlovatna.Name = "lbl_ComboBox_zaokrouhlovatna"
        Me.lbl_ComboBox_zaokrouhlovatna.TabIndex = 36
        '
        'ComboBox_zaokrouhlovatna
        '
        Me.ComboBox_zaokrouhlovatna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_zaokrouhlovatna.FormattingEnabled = True
        Me.ComboBox_zaokrouhlovatna.Location = New System.Drawing.Point(505, 90)
        Me.ComboBox_zaokrouhlovatna.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_zaokrouhlovatna.Items.AddRange(New Object() {"0 desetinných míst", "1 desetinné místo", "2 desetinná místa"})
        Me.ComboBox_zaokrouhlovatna.Name = "ComboBox_zaokrouhlovatna"
        Me.ComboBox_zaokrouhlovatna.TabIndex = 37
        '
        'lbl_casovenastaveni
        '
        Me.lbl_casovenastaveni.AutoSize = True
        Me.lbl_casovenastaveni.Location = New System.Drawing.Point(340, 119)
        Me.lbl_casovenastaveni.Size = New System.Drawing.Size(150, 13)
        Me.lbl_casovenastaveni.Text = "Časomíra"
        Me.lbl_casovenastaveni.Name = "lbl_casovenastaveni"
        Me.lbl_casovenastaveni.TabIndex = 38
        '
        'casovenastaveni
        '
        Me.casovenastaveni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.casovenastaveni.FormattingEnabled = True
        Me.casovenastaveni.Location = New System.Drawing.Point(505, 116)
        Me.casovenastaveni.Size = New System.Drawing.Size(150, 21)
        Me.casovenastaveni.Name = "casovenastaveni"
        Me.casovenastaveni.TabIndex = 39
        '
        'lbl_ComboBoxHOD
        '
        Me.lbl_ComboBoxHOD.AutoSize = True
        Me.lbl_ComboBoxHOD.Location = New System.Drawing.Point(340, 145)
        Me.lbl_ComboBoxHOD.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBoxHOD.Text = "První start (hodina)"
        Me.lbl_ComboBoxHOD.Name = "lbl_ComboBoxHOD"
        Me.lbl_ComboBoxHOD.TabIndex = 40
        '
        'ComboBoxHOD
        '
        Me.ComboBoxHOD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHOD.FormattingEnabled = True
        Me.ComboBoxHOD.Location = New System.Drawing.Point(505, 142)
        Me.ComboBoxHOD.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxHOD.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBoxHOD.Name = "ComboBoxHOD"
        Me.ComboBoxHOD.TabIndex = 41
        '
        'lbl_ComboBoxMIN
        '
        Me.lbl_ComboBoxMIN.AutoSize = True
        Me.lbl_ComboBoxMIN.Location = New System.Drawing.Point(340, 171)
        Me.lbl_ComboBoxMIN.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBoxMIN.Text = "První start (minuta)"
        Me.lbl_ComboBoxMIN.Name = "lbl_ComboBoxMIN"
        Me.lbl_ComboBoxMIN.TabIndex = 42
        '
        'ComboBoxMIN
        '
        Me.ComboBoxMIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMIN.FormattingEnabled = True
        Me.ComboBoxMIN.Location = New System.Drawing.Point(505, 168)
        Me.ComboBoxMIN.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxMIN.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.ComboBoxMIN.Name = "ComboBoxMIN"
        Me.ComboBoxMIN.TabIndex = 43
        '
        'lbl_pauzameziskupinama
        '
        Me.lbl_pauzameziskupinama.AutoSize = True
        Me.lbl_pauzameziskupinama.Location = New System.Drawing.Point(340, 197)
        Me.lbl_pauzameziskupinama.Size = New System.Drawing.Size(150, 13)
        Me.lbl_pauzameziskupinama.Text = "Pauza mezi skupinami (min)"
        Me.lbl_pauzameziskupinama.Name = "lbl_pauzameziskupinama"
        Me.lbl_pauzameziskupinama.TabIndex = 44
        '
        'pauzameziskupinama
        '
        Me.pauzameziskupinama.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pauzameziskupinama.FormattingEnabled = True
        Me.pauzameziskupinama.Location = New System.Drawing.Point(505, 194)
        Me.pauzameziskupinama.Size = New System.Drawing.Size(150, 21)
        Me.pauzameziskupinama.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60"})
        Me.pauzameziskupinama.Name = "pauzameziskupinama"
        Me.pauzameziskupinama.TabIndex = 45
        '
        'lbl_pauzamezikolama
        '
        Me.lbl_pauzamezikolama.AutoSize = True
        Me.lbl_pauzamezikolama.Location = New System.Drawing.Point(340, 223)
        Me.lbl_pauzamezikolama.Size = New System.Drawing.Size(150, 13)
        Me.lbl_pauzamezikolama.Text = "Pauza mezi koly (min)"
        Me.lbl_pauzamezikolama.Name = "lbl_pauzamezikolama"
        Me.lbl_pauzamezikolama.TabIndex = 46
        '
        'pauzamezikolama
        '
        Me.pauzamezikolama.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pauzamezikolama.FormattingEnabled = True
        Me.pauzamezikolama.Location = New System.Drawing.Point(505, 220)
        Me.pauzamezikolama.Size = New System.Drawing.Size(150, 21)
        Me.pauzamezikolama.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120"})
        Me.pauzamezikolama.Name = "pauzamezikolama"
        Me.pauzamezikolama.TabIndex = 47
        '
        'lbl_obed_pokole
        '
        Me.lbl_obed_pokole.AutoSize = True
        Me.lbl_obed_pokole.Location = New System.Drawing.Point(340, 249)
        Me.lbl_obed_pokole.Size = New System.Drawing.Size(150, 13)
        Me.lbl_obed_pokole.Text = "Oběd po kole"
        Me.lbl_obed_pokole.Name = "lbl_obed_pokole"
        Me.lbl_obed_pokole.TabIndex = 48
        '
        'obed_pokole
        '
        Me.obed_pokole.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obed_pokole.FormattingEnabled = True
        Me.obed_pokole.Location = New System.Drawing.Point(505, 246)
        Me.obed_pokole.Size = New System.Drawing.Size(150, 21)
        Me.obed_pokole.Items.AddRange(New Object() {"bez oběda", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.obed_pokole.Name = "obed_pokole"
        Me.obed_pokole.TabIndex = 49
        '
        'lbl_obed_minut
        '
        Me.lbl_obed_minut.AutoSize = True
        Me.lbl_obed_minut.Location = New System.Drawing.Point(340, 275)
        Me.lbl_obed_minut.Size = New System.Drawing.Size(150, 13)
        Me.lbl_obed_minut.Text = "Oběd (min)"
        Me.lbl_obed_minut.Name = "lbl_obed_minut"
        Me.lbl_obed_minut.TabIndex = 50
        '
        'obed_minut
        '
        Me.obed_minut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.obed_minut.FormattingEnabled = True
        Me.obed_minut.Location = New System.Drawing.Point(505, 272)
        Me.obed_minut.Size = New System.Drawing.Size(150, 21)
        Me.obed_minut.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120"})
        Me.obed_minut.Name = "obed_minut"
        Me.obed_minut.TabIndex = 51
        '
        'lbl_usemp3
        '
        Me.lbl_usemp3.AutoSize = True
        Me.lbl_usemp3.Location = New System.Drawing.Point(340, 301)
        Me.lbl_usemp3.Size = New System.Drawing.Size(150, 13)
        Me.lbl_usemp3.Text = "Používat MP3"
        Me.lbl_usemp3.Name = "lbl_usemp3"
        Me.lbl_usemp3.TabIndex = 52
        '
        'usemp3
        '
        Me.usemp3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.usemp3.FormattingEnabled = True
        Me.usemp3.Location = New System.Drawing.Point(505, 298)
        Me.usemp3.Size = New System.Drawing.Size(150, 21)
        Me.usemp3.Name = "usemp3"
        Me.usemp3.TabIndex = 53
        '
        'lbl_ComboBox_mp3_1
        '
        Me.lbl_ComboBox_mp3_1.AutoSize = True
        Me.lbl_ComboBox_mp3_1.Location = New System.Drawing.Point(340, 327)
        Me.lbl_ComboBox_mp3_1.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_mp3_1.Text = "MP3 základ"
        Me.lbl_ComboBox_mp3_1.Name = "lbl_ComboBox_mp3_1"
        Me.lbl_ComboBox_mp3_1.TabIndex = 54
        '
        'ComboBox_mp3_1
        '
        Me.ComboBox_mp3_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mp3_1.FormattingEnabled = True
        Me.ComboBox_mp3_1.Location = New System.Drawing.Point(505, 324)
        Me.ComboBox_mp3_1.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_mp3_1.Name = "ComboBox_mp3_1"
        Me.ComboBox_mp3_1.TabIndex = 55
        '
        'lbl_ComboBox_mp3_2
        '
        Me.lbl_ComboBox_mp3_2.AutoSize = True
        Me.lbl_ComboBox_mp3_2.Location = New System.Drawing.Point(340, 353)
        Me.lbl_ComboBox_mp3_2.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_mp3_2.Text = "MP3 finále"
        Me.lbl_ComboBox_mp3_2.Name = "lbl_ComboBox_mp3_2"
        Me.lbl_ComboBox_mp3_2.TabIndex = 56
        '
        'ComboBox_mp3_2
        '
        Me.ComboBox_mp3_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mp3_2.FormattingEnabled = True
        Me.ComboBox_mp3_2.Location = New System.Drawing.Point(505, 350)
        Me.ComboBox_mp3_2.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_mp3_2.Name = "ComboBox_mp3_2"
        Me.ComboBox_mp3_2.TabIndex = 57
        '
        'lbl_ComboBox_mp3_3
        '
        Me.lbl_ComboBox_mp3_3.AutoSize = True
        Me.lbl_ComboBox_mp3_3.Location = New System.Drawing.Point(670, 15)
        Me.lbl_ComboBox_mp3_3.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_mp3_3.Text = "MP3 posledních 10 s"
        Me.lbl_ComboBox_mp3_3.Name = "lbl_ComboBox_mp3_3"
        Me.lbl_ComboBox_mp3_3.TabIndex = 58
        '
        'ComboBox_mp3_3
        '
        Me.ComboBox_mp3_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mp3_3.FormattingEnabled = True
        Me.ComboBox_mp3_3.Location = New System.Drawing.Point(835, 12)
        Me.ComboBox_mp3_3.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_mp3_3.Name = "ComboBox_mp3_3"
        Me.ComboBox_mp3_3.TabIndex = 59
        '
        'lbl_ComboBox_mp3_4
        '
        Me.lbl_ComboBox_mp3_4.AutoSize = True
        Me.lbl_ComboBox_mp3_4.Location = New System.Drawing.Point(670, 41)
        Me.lbl_ComboBox_mp3_4.Size = New System.Drawing.Size(150, 13)
        Me.lbl_ComboBox_mp3_4.Text = "MP3 přípravný čas"
        Me.lbl_ComboBox_mp3_4.Name = "lbl_ComboBox_mp3_4"
        Me.lbl_ComboBox_mp3_4.TabIndex = 60
        '
        'ComboBox_mp3_4
        '
        Me.ComboBox_mp3_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_mp3_4.FormattingEnabled = True
        Me.ComboBox_mp3_4.Location = New System.Drawing.Point(835, 38)
        Me.ComboBox_mp3_4.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_mp3_4.Name = "ComboBox_mp3_4"
        Me.ComboBox_mp3_4.TabIndex = 61
        '
        'lbl_last10basem
        '
        Me.lbl_last10basem.AutoSize = True
        Me.lbl_last10basem.Location = New System.Drawing.Point(670, 67)
        Me.lbl_last10basem.Size = New System.Drawing.Size(150, 13)
        Me.lbl_last10basem.Text = "Pracovní čas základ (min)"
        Me.lbl_last10basem.Name = "lbl_last10basem"
        Me.lbl_last10basem.TabIndex = 62
        '
        'last10basem
        '
        Me.last10basem.Location = New System.Drawing.Point(835, 64)
        Me.last10basem.Size = New System.Drawing.Size(150, 21)
        Me.last10basem.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.last10basem.Name = "last10basem"
        Me.last10basem.TabIndex = 63
        '
        'lbl_last10bases
        '
        Me.lbl_last10bases.AutoSize = True
        Me.lbl_last10bases.Location = New System.Drawing.Point(670, 93)
        Me.lbl_last10bases.Size = New System.Drawing.Size(150, 13)
        Me.lbl_last10bases.Text = "Pracovní čas základ (s)"
        Me.lbl_last10bases.Name = "lbl_last10bases"
        Me.lbl_last10bases.TabIndex = 64
        '
        'last10bases
        '
        Me.last10bases.Location = New System.Drawing.Point(835, 90)
        Me.last10bases.Size = New System.Drawing.Size(150, 21)
        Me.last10bases.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.last10bases.Name = "last10bases"
        Me.last10bases.TabIndex = 65
        '
        'lbl_last10finm
        '
        Me.lbl_last10finm.AutoSize = True
        Me.lbl_last10finm.Location = New System.Drawing.Point(670, 119)
        Me.lbl_last10finm.Size = New System.Drawing.Size(150, 13)
        Me.lbl_last10finm.Text = "Pracovní čas finále (min)"
        Me.lbl_last10finm.Name = "lbl_last10finm"
        Me.lbl_last10finm.TabIndex = 66
        '
        'last10finm
        '
        Me.last10finm.Location = New System.Drawing.Point(835, 116)
        Me.last10finm.Size = New System.Drawing.Size(150, 21)
        Me.last10finm.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.last10finm.Name = "last10finm"
        Me.last10finm.TabIndex = 67
        '
        'lbl_last10fins
        '
        Me.lbl_last10fins.AutoSize = True
        Me.lbl_last10fins.Location = New System.Drawing.Point(670, 145)
        Me.lbl_last10fins.Size = New System.Drawing.Size(150, 13)
        Me.lbl_last10fins.Text = "Pracovní čas finále (s)"
        Me.lbl_last10fins.Name = "lbl_last10fins"
        Me.lbl_last10fins.TabIndex = 68
        '
        'last10fins
        '
        Me.last10fins.Location = New System.Drawing.Point(835, 142)
        Me.last10fins.Size = New System.Drawing.Size(150, 21)
        Me.last10fins.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.last10fins.Name = "last10fins"
        Me.last10fins.TabIndex = 69
        '
        'lbl_fxj_pocitatdlestylu
        '
        Me.lbl_fxj_pocitatdlestylu.AutoSize = True
        Me.lbl_fxj_pocitatdlestylu.Location = New System.Drawing.Point(670, 171)
        Me.lbl_fxj_pocitatdlestylu.Size = New System.Drawing.Size(150, 13)
        Me.lbl_fxj_pocitatdlestylu.Text = "Výška: počítat"
        Me.lbl_fxj_pocitatdlestylu.Name = "lbl_fxj_pocitatdlestylu"
        Me.lbl_fxj_pocitatdlestylu.TabIndex = 70
        '
        'fxj_pocitatdlestylu
        '
        Me.fxj_pocitatdlestylu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fxj_pocitatdlestylu.FormattingEnabled = True
        Me.fxj_pocitatdlestylu.Location = New System.Drawing.Point(835, 168)
        Me.fxj_pocitatdlestylu.Size = New System.Drawing.Size(150, 21)
        Me.fxj_pocitatdlestylu.Name = "fxj_pocitatdlestylu"
        Me.fxj_pocitatdlestylu.TabIndex = 71
        '
        'lbl_fxj_vypinaci
        '
        Me.lbl_fxj_vypinaci.AutoSize = True
        Me.lbl_fxj_vypinaci.Location = New System.Drawing.Point(670, 197)
        Me.lbl_fxj_vypinaci.Size = New System.Drawing.Size(150, 13)
        Me.lbl_fxj_vypinaci.Text = "Vypínací výška (m)"
        Me.lbl_fxj_vypinaci.Name = "lbl_fxj_vypinaci"
        Me.lbl_fxj_vypinaci.TabIndex = 72
        '
        'fxj_vypinaci
        '
        Me.fxj_vypinaci.Location = New System.Drawing.Point(835, 194)
        Me.fxj_vypinaci.Size = New System.Drawing.Size(150, 21)
        Me.fxj_vypinaci.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.fxj_vypinaci.Name = "fxj_vypinaci"
        Me.fxj_vypinaci.TabIndex = 73
        '
        'lbl_fxj_nad
        '
        Me.lbl_fxj_nad.AutoSize = True
        Me.lbl_fxj_nad.Location = New System.Drawing.Point(670, 223)
        Me.lbl_fxj_nad.Size = New System.Drawing.Size(150, 13)
        Me.lbl_fxj_nad.Text = "Body nad (za m)"
        Me.lbl_fxj_nad.Name = "lbl_fxj_nad"
        Me.lbl_fxj_nad.TabIndex = 74
        '
        'fxj_nad
        '
        Me.fxj_nad.Location = New System.Drawing.Point(835, 220)
        Me.fxj_nad.Size = New System.Drawing.Size(150, 21)
        Me.fxj_nad.DecimalPlaces = 1
        Me.fxj_nad.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fxj_nad.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fxj_nad.Name = "fxj_nad"
        Me.fxj_nad.TabIndex = 75
        '
        'lbl_fxj_pod
        '
        Me.lbl_fxj_pod.AutoSize = True
        Me.lbl_fxj_pod.Location = New System.Drawing.Point(670, 249)
        Me.lbl_fxj_pod.Size = New System.Drawing.Size(150, 13)
        Me.lbl_fxj_pod.Text = "Body pod (za m)"
        Me.lbl_fxj_pod.Name = "lbl_fxj_pod"
        Me.lbl_fxj_pod.TabIndex = 76
        '
        'fxj_pod
        '
        Me.fxj_pod.Location = New System.Drawing.Point(835, 246)
        Me.fxj_pod.Size = New System.Drawing.Size(150, 21)
        Me.fxj_pod.DecimalPlaces = 1
        Me.fxj_pod.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fxj_pod.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.fxj_pod.Name = "fxj_pod"
        Me.fxj_pod.TabIndex = 77
        '
        'lbl_rseadress
        '
        Me.lbl_rseadress.AutoSize = True
        Me.lbl_rseadress.Location = New System.Drawing.Point(670, 275)
        Me.lbl_rseadress.Size = New System.Drawing.Size(150, 13)
        Me.lbl_rseadress.Text = "Adresa RSE"
        Me.lbl_rseadress.Name = "lbl_rseadress"
        Me.lbl_rseadress.TabIndex = 78
        '
        'rseadress
        '
        Me.rseadress.Location = New System.Drawing.Point(835, 272)
        Me.rseadress.Size = New System.Drawing.Size(150, 21)
        Me.rseadress.Name = "rseadress"
        Me.rseadress.TabIndex = 79
        '
        'variabilnikonce
        '
        Me.variabilnikonce.AutoSize = True
        Me.variabilnikonce.Location = New System.Drawing.Point(670, 298)
        Me.variabilnikonce.Size = New System.Drawing.Size(200, 17)
        Me.variabilnikonce.Text = "Variabilní konce"
        Me.variabilnikonce.UseVisualStyleBackColor = True
        Me.variabilnikonce.Name = "variabilnikonce"
        Me.variabilnikonce.TabIndex = 80
        '
        'CheckBoxR1
        '
        Me.CheckBoxR1.AutoSize = True
        Me.CheckBoxR1.Location = New System.Drawing.Point(670, 324)
        Me.CheckBoxR1.Size = New System.Drawing.Size(200, 17)
        Me.CheckBoxR1.Text = "Automatické ukládání"
        Me.CheckBoxR1.UseVisualStyleBackColor = True
        Me.CheckBoxR1.Name = "CheckBoxR1"
        Me.CheckBoxR1.TabIndex = 81
        '
        'CheckBoxR2
        '
        Me.CheckBoxR2.AutoSize = True
        Me.CheckBoxR2.Location = New System.Drawing.Point(670, 350)
        Me.CheckBoxR2.Size = New System.Drawing.Size(200, 17)
        Me.CheckBoxR2.Text = "Kontrola licencí"
        Me.CheckBoxR2.UseVisualStyleBackColor = True
        Me.CheckBoxR2.Name = "CheckBoxR2"
        Me.CheckBoxR2.TabIndex = 82
        '
        'reversetime
        '
        Me.reversetime.AutoSize = True
        Me.reversetime.Location = New System.Drawing.Point(670, 376)
        Me.reversetime.Size = New System.Drawing.Size(200, 17)
        Me.reversetime.Text = "Čas odpočítávat"
        Me.reversetime.UseVisualStyleBackColor = True
        Me.reversetime.Name = "reversetime"
        Me.reversetime.TabIndex = 83
        '
        'faif5jzero
        '
        Me.faif5jzero.AutoSize = True
        Me.faif5jzero.Location = New System.Drawing.Point(670, 402)
        Me.faif5jzero.Size = New System.Drawing.Size(200, 17)
        Me.faif5jzero.Text = "FAI F5J od nuly"
        Me.faif5jzero.UseVisualStyleBackColor = True
        Me.faif5jzero.Name = "faif5jzero"
        Me.faif5jzero.TabIndex = 84
        '
        'btn_ulozitnastaveni
        '
        Me.btn_ulozitnastaveni.Location = New System.Drawing.Point(10, 420)
        Me.btn_ulozitnastaveni.Size = New System.Drawing.Size(150, 28)
        Me.btn_ulozitnastaveni.Text = "Uložit nastavení"
        Me.btn_ulozitnastaveni.UseVisualStyleBackColor = True
        Me.btn_ulozitnastaveni.Name = "btn_ulozitnastaveni"
        Me.btn_ulozitnastaveni.TabIndex = 85
        '
        'btn_letoveulohy
        '
        Me.btn_letoveulohy.Location = New System.Drawing.Point(175, 420)
        Me.btn_letoveulohy.Size = New System.Drawing.Size(150, 28)
        Me.btn_letoveulohy.Text = "Letové úlohy"
        Me.btn_letoveulohy.UseVisualStyleBackColor = True
        Me.btn_letoveulohy.Name = "btn_letoveulohy"
        Me.btn_letoveulohy.TabIndex = 86
        '
        'lbl_TextBox21
        '
        Me.lbl_TextBox21.AutoSize = True
        Me.lbl_TextBox21.Location = New System.Drawing.Point(10, 15)
        Me.lbl_TextBox21.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox21.Text = "Počasí"
        Me.lbl_TextBox21.Name = "lbl_TextBox21"
        Me.lbl_TextBox21.TabIndex = 87
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(175, 12)
        Me.TextBox21.Size = New System.Drawing.Size(350, 20)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.TabIndex = 88
        '
        'lbl_TextBox22
        '
        Me.lbl_TextBox22.AutoSize = True
        Me.lbl_TextBox22.Location = New System.Drawing.Point(10, 41)
        Me.lbl_TextBox22.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox22.Text = "Hlavní rozhodčí"
        Me.lbl_TextBox22.Name = "lbl_TextBox22"
        Me.lbl_TextBox22.TabIndex = 89
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(175, 38)
        Me.TextBox22.Size = New System.Drawing.Size(350, 20)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.TabIndex = 90
        '
        'lbl_TextBox23
        '
        Me.lbl_TextBox23.AutoSize = True
        Me.lbl_TextBox23.Location = New System.Drawing.Point(10, 67)
        Me.lbl_TextBox23.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox23.Text = "Ředitel soutěže"
        Me.lbl_TextBox23.Name = "lbl_TextBox23"
        Me.lbl_TextBox23.TabIndex = 91
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(175, 64)
        Me.TextBox23.Size = New System.Drawing.Size(350, 20)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.TabIndex = 92
        '
        'lbl_TextBox24
        '
        Me.lbl_TextBox24.AutoSize = True
        Me.lbl_TextBox24.Location = New System.Drawing.Point(10, 93)
        Me.lbl_TextBox24.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox24.Text = "Pořadatel"
        Me.lbl_TextBox24.Name = "lbl_TextBox24"
        Me.lbl_TextBox24.TabIndex = 93
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(175, 90)
        Me.TextBox24.Size = New System.Drawing.Size(350, 20)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.TabIndex = 94
        '
        'lbl_TextBox25
        '
        Me.lbl_TextBox25.AutoSize = True
        Me.lbl_TextBox25.Location = New System.Drawing.Point(10, 119)
        Me.lbl_TextBox25.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox25.Text = "Místo konání"
        Me.lbl_TextBox25.Name = "lbl_TextBox25"
        Me.lbl_TextBox25.TabIndex = 95
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(175, 116)
        Me.TextBox25.Size = New System.Drawing.Size(350, 20)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.TabIndex = 96
        '
        'lbl_TextBox26
        '
        Me.lbl_TextBox26.AutoSize = True
        Me.lbl_TextBox26.Location = New System.Drawing.Point(10, 145)
        Me.lbl_TextBox26.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox26.Text = "Kategorie"
        Me.lbl_TextBox26.Name = "lbl_TextBox26"
        Me.lbl_TextBox26.TabIndex = 97
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(175, 142)
        Me.TextBox26.Size = New System.Drawing.Size(350, 20)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.TabIndex = 98
        '
        'lbl_TextBox27
        '
        Me.lbl_TextBox27.AutoSize = True
        Me.lbl_TextBox27.Location = New System.Drawing.Point(10, 171)
        Me.lbl_TextBox27.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox27.Text = "Datum konání"
        Me.lbl_TextBox27.Name = "lbl_TextBox27"
        Me.lbl_TextBox27.TabIndex = 99
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(175, 168)
        Me.TextBox27.Size = New System.Drawing.Size(350, 20)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.TabIndex = 100
        '
        'lbl_TextBox28
        '
        Me.lbl_TextBox28.AutoSize = True
        Me.lbl_TextBox28.Location = New System.Drawing.Point(10, 197)
        Me.lbl_TextBox28.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox28.Text = "Číslo soutěže"
        Me.lbl_TextBox28.Name = "lbl_TextBox28"
        Me.lbl_TextBox28.TabIndex = 101
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(175, 194)
        Me.TextBox28.Size = New System.Drawing.Size(350, 20)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.TabIndex = 102
        '
        'lbl_TextBox29
        '
        Me.lbl_TextBox29.AutoSize = True
        Me.lbl_TextBox29.Location = New System.Drawing.Point(10, 223)
        Me.lbl_TextBox29.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox29.Text = "Telefon kontaktu"
        Me.lbl_TextBox29.Name = "lbl_TextBox29"
        Me.lbl_TextBox29.TabIndex = 103
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(175, 220)
        Me.TextBox29.Size = New System.Drawing.Size(350, 20)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.TabIndex = 104
        '
        'lbl_TextBox30
        '
        Me.lbl_TextBox30.AutoSize = True
        Me.lbl_TextBox30.Location = New System.Drawing.Point(10, 249)
        Me.lbl_TextBox30.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox30.Text = "Adresa kontaktu"
        Me.lbl_TextBox30.Name = "lbl_TextBox30"
        Me.lbl_TextBox30.TabIndex = 105
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(175, 246)
        Me.TextBox30.Size = New System.Drawing.Size(350, 20)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.TabIndex = 106
        '
        'lbl_TextBox31
        '
        Me.lbl_TextBox31.AutoSize = True
        Me.lbl_TextBox31.Location = New System.Drawing.Point(10, 275)
        Me.lbl_TextBox31.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox31.Text = "Jméno kontaktu"
        Me.lbl_TextBox31.Name = "lbl_TextBox31"
        Me.lbl_TextBox31.TabIndex = 107
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(175, 272)
        Me.TextBox31.Size = New System.Drawing.Size(350, 20)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.TabIndex = 108
        '
        'lbl_TextBox32
        '
        Me.lbl_TextBox32.AutoSize = True
        Me.lbl_TextBox32.Location = New System.Drawing.Point(10, 301)
        Me.lbl_TextBox32.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox32.Text = "Č. pořádajícího klubu"
        Me.lbl_TextBox32.Name = "lbl_TextBox32"
        Me.lbl_TextBox32.TabIndex = 109
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(175, 298)
        Me.TextBox32.Size = New System.Drawing.Size(350, 20)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.TabIndex = 110
        '
        'lbl_TextBox33
        '
        Me.lbl_TextBox33.AutoSize = True
        Me.lbl_TextBox33.Location = New System.Drawing.Point(10, 327)
        Me.lbl_TextBox33.Size = New System.Drawing.Size(150, 13)
        Me.lbl_TextBox33.Text = "E-mail kontaktu"
        Me.lbl_TextBox33.Name = "lbl_TextBox33"
        Me.lbl_TextBox33.TabIndex = 111
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(175, 324)
        Me.TextBox33.Size = New System.Drawing.Size(350, 20)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.TabIndex = 112
        '
        'core
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 580)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "core"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Soutěž"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.last10basem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.last10bases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.last10finm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.last10fins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxj_vypinaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxj_nad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fxj_pod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox1_seznamzavodniku As System.Windows.Forms.ListBox
    Friend WithEvents btn_smazatvysledky As System.Windows.Forms.Button
    Friend WithEvents btn_pridatzavodniky As System.Windows.Forms.Button
    Friend WithEvents lbl_volbakategorie As System.Windows.Forms.Label
    Friend WithEvents volbakategorie As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_volbakol As System.Windows.Forms.Label
    Friend WithEvents volbakol As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_volbastartovistzakl As System.Windows.Forms.Label
    Friend WithEvents volbastartovistzakl As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_volbastartovistfinale As System.Windows.Forms.Label
    Friend WithEvents volbastartovistfinale As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_styllosovani As System.Windows.Forms.Label
    Friend WithEvents styllosovani As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_prvniposlednibox As System.Windows.Forms.Label
    Friend WithEvents prvniposlednibox As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_skupinovevztahy As System.Windows.Forms.Label
    Friend WithEvents skupinovevztahy As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_volbasmazatpoorvzakl As System.Windows.Forms.Label
    Friend WithEvents volbasmazatpoorvzakl As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_volbasmazatgoodvzakl As System.Windows.Forms.Label
    Friend WithEvents volbasmazatgoodvzakl As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_volbafinale As System.Windows.Forms.Label
    Friend WithEvents volbafinale As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_volbasmazatpoorvfin As System.Windows.Forms.Label
    Friend WithEvents volbasmazatpoorvfin As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_volbasmazatgoodvfin As System.Windows.Forms.Label
    Friend WithEvents volbasmazatgoodvfin As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_shodabodu1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_shodabodu1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_shodabodu2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_shodabodu2 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_prepocitavatna1000 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_prepocitavatna1000 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_prepna1000celkove As System.Windows.Forms.Label
    Friend WithEvents ComboBox_prepna1000celkove As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_pricitatpremie As System.Windows.Forms.Label
    Friend WithEvents ComboBox_pricitatpremie As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_zaokrouhlovatna As System.Windows.Forms.Label
    Friend WithEvents ComboBox_zaokrouhlovatna As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_casovenastaveni As System.Windows.Forms.Label
    Friend WithEvents casovenastaveni As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBoxHOD As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHOD As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBoxMIN As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMIN As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_pauzameziskupinama As System.Windows.Forms.Label
    Friend WithEvents pauzameziskupinama As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_pauzamezikolama As System.Windows.Forms.Label
    Friend WithEvents pauzamezikolama As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_obed_pokole As System.Windows.Forms.Label
    Friend WithEvents obed_pokole As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_obed_minut As System.Windows.Forms.Label
    Friend WithEvents obed_minut As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_usemp3 As System.Windows.Forms.Label
    Friend WithEvents usemp3 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_mp3_1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_mp3_1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_mp3_2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_mp3_2 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_mp3_3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_mp3_3 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ComboBox_mp3_4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_mp3_4 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_last10basem As System.Windows.Forms.Label
    Friend WithEvents last10basem As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_last10bases As System.Windows.Forms.Label
    Friend WithEvents last10bases As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_last10finm As System.Windows.Forms.Label
    Friend WithEvents last10finm As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_last10fins As System.Windows.Forms.Label
    Friend WithEvents last10fins As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_fxj_pocitatdlestylu As System.Windows.Forms.Label
    Friend WithEvents fxj_pocitatdlestylu As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_fxj_vypinaci As System.Windows.Forms.Label
    Friend WithEvents fxj_vypinaci As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_fxj_nad As System.Windows.Forms.Label
    Friend WithEvents fxj_nad As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_fxj_pod As System.Windows.Forms.Label
    Friend WithEvents fxj_pod As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_rseadress As System.Windows.Forms.Label
    Friend WithEvents rseadress As System.Windows.Forms.TextBox
    Friend WithEvents variabilnikonce As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxR1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxR2 As System.Windows.Forms.CheckBox
    Friend WithEvents reversetime As System.Windows.Forms.CheckBox
    Friend WithEvents faif5jzero As System.Windows.Forms.CheckBox
    Friend WithEvents btn_ulozitnastaveni As System.Windows.Forms.Button
    Friend WithEvents btn_letoveulohy As System.Windows.Forms.Button
    Friend WithEvents lbl_TextBox21 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox22 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox23 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox24 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox25 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox26 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox27 As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox28 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox29 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox30 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox31 As System.Windows.Forms.Label
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox32 As System.Windows.Forms.Label
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TextBox33 As System.Windows.Forms.Label
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
End Class
