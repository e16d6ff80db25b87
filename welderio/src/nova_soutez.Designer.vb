Partial Class nova_soutez
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(nova_soutez))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBox1_databaze = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1_database_stat = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1_database_email = New System.Windows.Forms.TextBox()
        Me.ComboBox_database_kanal_ps2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_database_kanal_ps1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_database_kanal2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox_database_kanal = New System.Windows.Forms.ComboBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox1_database_licence = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox2_database_kategorie = New System.Windows.Forms.ComboBox()
        Me.TextBox1_database_baterie = New System.Windows.Forms.TextBox()
        Me.TextBox1_database_rozpeti = New System.Windows.Forms.TextBox()
        Me.TextBox1_database_vaha = New System.Windows.Forms.TextBox()
        Me.TextBox1_database_motor = New System.Windows.Forms.TextBox()
        Me.TextBox1_database_model = New System.Windows.Forms.TextBox()
        Me.ComboBox1__database_modul = New System.Windows.Forms.ComboBox()
        Me.TextBox1_database_klub = New System.Windows.Forms.TextBox()
        Me.TextBox1_database_jmeno = New System.Windows.Forms.TextBox()
        Me.TextBox1_database_ID = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ListBox_Seznam_zavodniku = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.txtidentifikator = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.volbakategorie = New System.Windows.Forms.ComboBox()
        Me.txtpopis = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.vyberstatu = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtcopypopis = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.rseuserlist = New System.Windows.Forms.TextBox()
        Me.btnhotovo = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtintpopis = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.volbakatint = New System.Windows.Forms.ComboBox()
        Me.listsoutezi = New System.Windows.Forms.ListBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.webadress = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListBox1_databaze)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(326, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(215, 500)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "x"
        '
        'ListBox1_databaze
        '
        Me.ListBox1_databaze.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1_databaze.FormattingEnabled = True
        Me.ListBox1_databaze.Location = New System.Drawing.Point(6, 22)
        Me.ListBox1_databaze.Name = "ListBox1_databaze"
        Me.ListBox1_databaze.Size = New System.Drawing.Size(203, 468)
        Me.ListBox1_databaze.Sorted = True
        Me.ListBox1_databaze.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_stat)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_email)
        Me.GroupBox1.Controls.Add(Me.ComboBox_database_kanal_ps2)
        Me.GroupBox1.Controls.Add(Me.ComboBox_database_kanal_ps1)
        Me.GroupBox1.Controls.Add(Me.ComboBox_database_kanal2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBox_database_kanal)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_licence)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.ComboBox2_database_kategorie)
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_baterie)
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_rozpeti)
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_vaha)
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_motor)
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_model)
        Me.GroupBox1.Controls.Add(Me.ComboBox1__database_modul)
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_klub)
        Me.GroupBox1.Controls.Add(Me.TextBox1_database_jmeno)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(547, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(261, 500)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "x"
        '
        'TextBox1_database_stat
        '
        Me.TextBox1_database_stat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_stat.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_stat.Location = New System.Drawing.Point(111, 70)
        Me.TextBox1_database_stat.Name = "TextBox1_database_stat"
        Me.TextBox1_database_stat.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_stat.TabIndex = 43
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "stat :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 360)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Email :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1_database_email
        '
        Me.TextBox1_database_email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_email.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_email.Location = New System.Drawing.Point(111, 358)
        Me.TextBox1_database_email.Name = "TextBox1_database_email"
        Me.TextBox1_database_email.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_email.TabIndex = 16
        '
        'ComboBox_database_kanal_ps2
        '
        Me.ComboBox_database_kanal_ps2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_database_kanal_ps2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_database_kanal_ps2.FormattingEnabled = True
        Me.ComboBox_database_kanal_ps2.Items.AddRange(New Object() {"Primární", "Sekundární"})
        Me.ComboBox_database_kanal_ps2.Location = New System.Drawing.Point(166, 177)
        Me.ComboBox_database_kanal_ps2.Name = "ComboBox_database_kanal_ps2"
        Me.ComboBox_database_kanal_ps2.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox_database_kanal_ps2.TabIndex = 9
        '
        'ComboBox_database_kanal_ps1
        '
        Me.ComboBox_database_kanal_ps1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_database_kanal_ps1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_database_kanal_ps1.FormattingEnabled = True
        Me.ComboBox_database_kanal_ps1.Items.AddRange(New Object() {"Primární", "Sekundární"})
        Me.ComboBox_database_kanal_ps1.Location = New System.Drawing.Point(166, 151)
        Me.ComboBox_database_kanal_ps1.Name = "ComboBox_database_kanal_ps1"
        Me.ComboBox_database_kanal_ps1.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox_database_kanal_ps1.TabIndex = 7
        '
        'ComboBox_database_kanal2
        '
        Me.ComboBox_database_kanal2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_database_kanal2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_database_kanal2.FormattingEnabled = True
        Me.ComboBox_database_kanal2.Location = New System.Drawing.Point(111, 178)
        Me.ComboBox_database_kanal2.Name = "ComboBox_database_kanal2"
        Me.ComboBox_database_kanal2.Size = New System.Drawing.Size(49, 21)
        Me.ComboBox_database_kanal2.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 181)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "2. Kanál :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_database_kanal
        '
        Me.ComboBox_database_kanal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_database_kanal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_database_kanal.FormattingEnabled = True
        Me.ComboBox_database_kanal.Location = New System.Drawing.Point(111, 151)
        Me.ComboBox_database_kanal.Name = "ComboBox_database_kanal"
        Me.ComboBox_database_kanal.Size = New System.Drawing.Size(49, 21)
        Me.ComboBox_database_kanal.TabIndex = 6
        '
        'Button7
        '
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(111, 415)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(144, 28)
        Me.Button7.TabIndex = 17
        Me.Button7.Text = "Nový (čisté okna)"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(111, 469)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(144, 28)
        Me.Button8.TabIndex = 20
        Me.Button8.Text = "smazat závodníka"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Red
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(111, 388)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(144, 28)
        Me.Button9.TabIndex = 18
        Me.Button9.Text = "Uložit"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(111, 442)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(144, 28)
        Me.Button10.TabIndex = 19
        Me.Button10.Text = "Uložit jako nového"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 337)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Baterie :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 311)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 13)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Rozpětí :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1_database_licence
        '
        Me.TextBox1_database_licence.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_licence.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_licence.Location = New System.Drawing.Point(111, 96)
        Me.TextBox1_database_licence.Name = "TextBox1_database_licence"
        Me.TextBox1_database_licence.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_licence.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 285)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 13)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Váha modelu :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 259)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Motor :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 233)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(97, 13)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Jméno modelu :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 207)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(97, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Kategorie :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 154)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 13)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "1. Kanál :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 128)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(97, 13)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "Frekvence  :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 98)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(97, 13)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "Licence :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 13)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "Klub :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 13)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "Příjmení  a jméno :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox2_database_kategorie
        '
        Me.ComboBox2_database_kategorie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox2_database_kategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2_database_kategorie.FormattingEnabled = True
        Me.ComboBox2_database_kategorie.Items.AddRange(New Object() {"Senior", "Junior", "Žák"})
        Me.ComboBox2_database_kategorie.Location = New System.Drawing.Point(111, 204)
        Me.ComboBox2_database_kategorie.Name = "ComboBox2_database_kategorie"
        Me.ComboBox2_database_kategorie.Size = New System.Drawing.Size(144, 21)
        Me.ComboBox2_database_kategorie.TabIndex = 10
        '
        'TextBox1_database_baterie
        '
        Me.TextBox1_database_baterie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_baterie.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_baterie.Location = New System.Drawing.Point(111, 335)
        Me.TextBox1_database_baterie.Name = "TextBox1_database_baterie"
        Me.TextBox1_database_baterie.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_baterie.TabIndex = 15
        '
        'TextBox1_database_rozpeti
        '
        Me.TextBox1_database_rozpeti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_rozpeti.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_rozpeti.Location = New System.Drawing.Point(111, 309)
        Me.TextBox1_database_rozpeti.Name = "TextBox1_database_rozpeti"
        Me.TextBox1_database_rozpeti.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_rozpeti.TabIndex = 14
        '
        'TextBox1_database_vaha
        '
        Me.TextBox1_database_vaha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_vaha.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_vaha.Location = New System.Drawing.Point(111, 283)
        Me.TextBox1_database_vaha.Name = "TextBox1_database_vaha"
        Me.TextBox1_database_vaha.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_vaha.TabIndex = 13
        '
        'TextBox1_database_motor
        '
        Me.TextBox1_database_motor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_motor.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_motor.Location = New System.Drawing.Point(111, 257)
        Me.TextBox1_database_motor.Name = "TextBox1_database_motor"
        Me.TextBox1_database_motor.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_motor.TabIndex = 12
        '
        'TextBox1_database_model
        '
        Me.TextBox1_database_model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_model.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_model.Location = New System.Drawing.Point(111, 231)
        Me.TextBox1_database_model.Name = "TextBox1_database_model"
        Me.TextBox1_database_model.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_model.TabIndex = 11
        '
        'ComboBox1__database_modul
        '
        Me.ComboBox1__database_modul.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1__database_modul.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1__database_modul.FormattingEnabled = True
        Me.ComboBox1__database_modul.Items.AddRange(New Object() {"2,4 GHz", "35 MHz", "40 MHz", "72 MHz"})
        Me.ComboBox1__database_modul.Location = New System.Drawing.Point(111, 125)
        Me.ComboBox1__database_modul.Name = "ComboBox1__database_modul"
        Me.ComboBox1__database_modul.Size = New System.Drawing.Size(144, 21)
        Me.ComboBox1__database_modul.TabIndex = 5
        '
        'TextBox1_database_klub
        '
        Me.TextBox1_database_klub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_klub.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_klub.Location = New System.Drawing.Point(111, 45)
        Me.TextBox1_database_klub.Name = "TextBox1_database_klub"
        Me.TextBox1_database_klub.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_klub.TabIndex = 1
        '
        'TextBox1_database_jmeno
        '
        Me.TextBox1_database_jmeno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_jmeno.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1_database_jmeno.Location = New System.Drawing.Point(111, 19)
        Me.TextBox1_database_jmeno.Name = "TextBox1_database_jmeno"
        Me.TextBox1_database_jmeno.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1_database_jmeno.TabIndex = 0
        '
        'TextBox1_database_ID
        '
        Me.TextBox1_database_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1_database_ID.Enabled = False
        Me.TextBox1_database_ID.Location = New System.Drawing.Point(521, 856)
        Me.TextBox1_database_ID.Name = "TextBox1_database_ID"
        Me.TextBox1_database_ID.Size = New System.Drawing.Size(65, 20)
        Me.TextBox1_database_ID.TabIndex = 25
        Me.TextBox1_database_ID.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListBox_Seznam_zavodniku)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 67)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(215, 500)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "x"
        '
        'ListBox_Seznam_zavodniku
        '
        Me.ListBox_Seznam_zavodniku.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox_Seznam_zavodniku.FormattingEnabled = True
        Me.ListBox_Seznam_zavodniku.Location = New System.Drawing.Point(6, 22)
        Me.ListBox_Seznam_zavodniku.Name = "ListBox_Seznam_zavodniku"
        Me.ListBox_Seznam_zavodniku.Size = New System.Drawing.Size(203, 468)
        Me.ListBox_Seznam_zavodniku.Sorted = True
        Me.ListBox_Seznam_zavodniku.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button1.Location = New System.Drawing.Point(227, 88)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 35)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "<< vybraný"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Enabled = False
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(672, 41)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(144, 53)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Vytvoř soutěž"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button3.Location = New System.Drawing.Point(227, 129)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(93, 35)
        Me.Button3.TabIndex = 21
        Me.Button3.Text = "vybraný >>"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button4.Location = New System.Drawing.Point(227, 253)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(93, 35)
        Me.Button4.TabIndex = 23
        Me.Button4.Text = "všechny >>"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button5.Location = New System.Drawing.Point(227, 212)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(93, 35)
        Me.Button5.TabIndex = 22
        Me.Button5.Text = "<< všechny"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'txtidentifikator
        '
        Me.txtidentifikator.Location = New System.Drawing.Point(592, 855)
        Me.txtidentifikator.Name = "txtidentifikator"
        Me.txtidentifikator.Size = New System.Drawing.Size(64, 20)
        Me.txtidentifikator.TabIndex = 24
        Me.txtidentifikator.Text = "identifikator_souteze"
        Me.txtidentifikator.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(17, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 20)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Kategorie : "
        '
        'volbakategorie
        '
        Me.volbakategorie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.volbakategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbakategorie.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.volbakategorie.FormattingEnabled = True
        Me.volbakategorie.Items.AddRange(New Object() {"RCEJ", "RCEK", "RCEO", "RCEN", "RCV2", "RCVN", "RCE7", "RCH", "F5J", "F5J400/outrunner", "FAI-F5J", "ACES"})
        Me.volbakategorie.Location = New System.Drawing.Point(154, 23)
        Me.volbakategorie.Name = "volbakategorie"
        Me.volbakategorie.Size = New System.Drawing.Size(203, 28)
        Me.volbakategorie.TabIndex = 26
        '
        'txtpopis
        '
        Me.txtpopis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtpopis.Location = New System.Drawing.Point(19, 57)
        Me.txtpopis.Name = "txtpopis"
        Me.txtpopis.Size = New System.Drawing.Size(497, 20)
        Me.txtpopis.TabIndex = 25
        Me.txtpopis.Text = "Slovní popis soutěže, aby bylo jasno o co jde , případně jiné info"
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button13.Location = New System.Drawing.Point(680, 547)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(144, 53)
        Me.Button13.TabIndex = 33
        Me.Button13.Text = "Category editor"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(547, 568)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(183, 31)
        Me.Button6.TabIndex = 28
        Me.Button6.Text = "Aktualizovat SORG seznam"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(326, 568)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(104, 54)
        Me.Button11.TabIndex = 29
        Me.Button11.Text = "můj seznam" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( lokální )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(436, 568)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(105, 54)
        Me.Button12.TabIndex = 30
        Me.Button12.Text = "SORG seznam" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( Lokální kopie )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.UseVisualStyleBackColor = True
        '
        'vyberstatu
        '
        Me.vyberstatu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.vyberstatu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.vyberstatu.FormattingEnabled = True
        Me.vyberstatu.Items.AddRange(New Object() {"CZE", "SVK", "ARG", "JPN", "SLO", "ESP"})
        Me.vyberstatu.Location = New System.Drawing.Point(733, 569)
        Me.vyberstatu.Name = "vyberstatu"
        Me.vyberstatu.Size = New System.Drawing.Size(75, 28)
        Me.vyberstatu.TabIndex = 52
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.txtcopypopis)
        Me.GroupBox5.Controls.Add(Me.ComboBox1)
        Me.GroupBox5.Controls.Add(Me.Button15)
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Red
        Me.GroupBox5.Location = New System.Drawing.Point(8, 152)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(822, 112)
        Me.GroupBox5.TabIndex = 35
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Vytvořit z existující"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(16, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 25)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Zdroj : "
        '
        'txtcopypopis
        '
        Me.txtcopypopis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtcopypopis.Location = New System.Drawing.Point(8, 53)
        Me.txtcopypopis.Name = "txtcopypopis"
        Me.txtcopypopis.Size = New System.Drawing.Size(555, 20)
        Me.txtcopypopis.TabIndex = 26
        Me.txtcopypopis.Text = "Slovní popis soutěže, aby bylo jasno o co jde , případně jiné info"
        '
        'ComboBox1
        '
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Primární", "Sekundární"})
        Me.ComboBox1.Location = New System.Drawing.Point(154, 19)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(203, 28)
        Me.ComboBox1.TabIndex = 8
        '
        'Button15
        '
        Me.Button15.Enabled = False
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button15.Location = New System.Drawing.Point(672, 53)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(144, 53)
        Me.Button15.TabIndex = 3
        Me.Button15.Text = "Vytvořit kopii"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button15.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(8, 79)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(126, 17)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "Kopírovat i soutěžící"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button14.Location = New System.Drawing.Point(227, 531)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(93, 26)
        Me.Button14.TabIndex = 37
        Me.Button14.Text = "import CSV >>"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Button19)
        Me.GroupBox6.Controls.Add(Me.rseuserlist)
        Me.GroupBox6.Controls.Add(Me.btnhotovo)
        Me.GroupBox6.Controls.Add(Me.vyberstatu)
        Me.GroupBox6.Controls.Add(Me.GroupBox3)
        Me.GroupBox6.Controls.Add(Me.Button11)
        Me.GroupBox6.Controls.Add(Me.Button6)
        Me.GroupBox6.Controls.Add(Me.Button14)
        Me.GroupBox6.Controls.Add(Me.Button12)
        Me.GroupBox6.Controls.Add(Me.GroupBox1)
        Me.GroupBox6.Controls.Add(Me.GroupBox2)
        Me.GroupBox6.Controls.Add(Me.Button1)
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Controls.Add(Me.Button4)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(821, 627)
        Me.GroupBox6.TabIndex = 38
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Soutěžící"
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button19.Location = New System.Drawing.Point(227, 457)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(93, 26)
        Me.Button19.TabIndex = 55
        Me.Button19.Text = "import CSV >>"
        Me.Button19.UseVisualStyleBackColor = True
        Me.Button19.Visible = False
        '
        'rseuserlist
        '
        Me.rseuserlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rseuserlist.Location = New System.Drawing.Point(547, 602)
        Me.rseuserlist.Name = "rseuserlist"
        Me.rseuserlist.Size = New System.Drawing.Size(261, 20)
        Me.rseuserlist.TabIndex = 54
        Me.rseuserlist.Text = "http://userlist.example/rse"
        '
        'btnhotovo
        '
        Me.btnhotovo.Enabled = False
        Me.btnhotovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnhotovo.ForeColor = System.Drawing.Color.Black
        Me.btnhotovo.Image = CType(resources.GetObject("btnhotovo.Image"), System.Drawing.Image)
        Me.btnhotovo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnhotovo.Location = New System.Drawing.Point(6, 19)
        Me.btnhotovo.Name = "btnhotovo"
        Me.btnhotovo.Size = New System.Drawing.Size(144, 42)
        Me.btnhotovo.TabIndex = 53
        Me.btnhotovo.Text = "Hotovo"
        Me.btnhotovo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnhotovo.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtintpopis)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.volbakatint)
        Me.GroupBox7.Controls.Add(Me.listsoutezi)
        Me.GroupBox7.Controls.Add(Me.Button16)
        Me.GroupBox7.Controls.Add(Me.Button17)
        Me.GroupBox7.Controls.Add(Me.webadress)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Red
        Me.GroupBox7.Location = New System.Drawing.Point(8, 297)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(822, 226)
        Me.GroupBox7.TabIndex = 39
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Vytvořit z internetu"
        '
        'txtintpopis
        '
        Me.txtintpopis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtintpopis.Location = New System.Drawing.Point(9, 191)
        Me.txtintpopis.Name = "txtintpopis"
        Me.txtintpopis.Size = New System.Drawing.Size(555, 20)
        Me.txtintpopis.TabIndex = 30
        Me.txtintpopis.Text = "Slovní popis soutěže, aby bylo jasno o co jde , případně jiné info"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 20)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Kategorie : "
        '
        'volbakatint
        '
        Me.volbakatint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.volbakatint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.volbakatint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.volbakatint.FormattingEnabled = True
        Me.volbakatint.Items.AddRange(New Object() {"F5J", "RCEV", "RCEO", "RCEN", "RCEP", "RES", "ERES", "RCV2", "RCVN", "RCE7", "RCH", "F5J400/outrunner", "FAI-F5J", "ACES"})
        Me.volbakatint.Location = New System.Drawing.Point(155, 24)
        Me.volbakatint.Name = "volbakatint"
        Me.volbakatint.Size = New System.Drawing.Size(203, 28)
        Me.volbakatint.TabIndex = 28
        '
        'listsoutezi
        '
        Me.listsoutezi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.listsoutezi.FormattingEnabled = True
        Me.listsoutezi.Location = New System.Drawing.Point(9, 103)
        Me.listsoutezi.Name = "listsoutezi"
        Me.listsoutezi.Size = New System.Drawing.Size(416, 82)
        Me.listsoutezi.TabIndex = 27
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(672, 167)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(144, 53)
        Me.Button16.TabIndex = 20
        Me.Button16.Text = "Vytvoř soutěž"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(431, 76)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(97, 20)
        Me.Button17.TabIndex = 26
        Me.Button17.Text = "Načti soutěže"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'webadress
        '
        Me.webadress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.webadress.Location = New System.Drawing.Point(9, 77)
        Me.webadress.Name = "webadress"
        Me.webadress.Size = New System.Drawing.Size(416, 20)
        Me.webadress.TabIndex = 25
        Me.webadress.Text = "https://competitions.example/sorgair"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(1, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(844, 682)
        Me.TabControl1.TabIndex = 40
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.Button13)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 39)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(836, 639)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Vytvoření soutěže"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button18)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.volbakategorie)
        Me.GroupBox4.Controls.Add(Me.txtpopis)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Red
        Me.GroupBox4.Location = New System.Drawing.Point(8, 30)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(822, 100)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Vytvořit novou"
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Button18.Image = CType(resources.GetObject("Button18.Image"), System.Drawing.Image)
        Me.Button18.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button18.Location = New System.Drawing.Point(522, 41)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(144, 53)
        Me.Button18.TabIndex = 28
        Me.Button18.Text = "Vložit soutěžící"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button18.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 39)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(836, 639)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Vložení soutěžících do soutěže"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "magic-wand.png")
        Me.ImageList1.Images.SetKeyName(1, "users.png")
        '
        'nova_soutez
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(857, 687)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtidentifikator)
        Me.Controls.Add(Me.TextBox1_database_ID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "nova_soutez"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nová sosutěž"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
