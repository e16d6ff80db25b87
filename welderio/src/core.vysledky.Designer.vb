Partial Class core

    'The results part of the contest window, on TabPage4 "Výsledky". Called from Sub New after InitializeComponent.
    'The grid cells are made by prepocitatvysledky.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentVysledky()
        Me.Panel_vysledkyhorni = New System.Windows.Forms.Panel()
        Me.Button_prepocitat = New System.Windows.Forms.Button()
        Me.lbl_zakladnivysledkypokolech = New System.Windows.Forms.Label()
        Me.zakladnivysledkypokolech = New System.Windows.Forms.ComboBox()
        Me.TabControl_vysledky = New System.Windows.Forms.TabControl()
        Me.TabPage_zakladni = New System.Windows.Forms.TabPage()
        Me.Panel_zakladni = New System.Windows.Forms.Panel()
        Me.infooporadi = New System.Windows.Forms.Label()
        Me.TabPage_celkove = New System.Windows.Forms.TabPage()
        Me.Panel_celkove = New System.Windows.Forms.Panel()
        Me.TabPage_vekove = New System.Windows.Forms.TabPage()
        Me.Panel_vekovehorni = New System.Windows.Forms.Panel()
        Me.ComboBox_vekovakategorie = New System.Windows.Forms.ComboBox()
        Me.lbl_selectedagecat = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel_vysledkyhorni.SuspendLayout()
        Me.TabControl_vysledky.SuspendLayout()
        Me.TabPage_zakladni.SuspendLayout()
        Me.TabPage_celkove.SuspendLayout()
        Me.TabPage_vekove.SuspendLayout()
        Me.Panel_vekovehorni.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        '
        'Panel_vysledkyhorni
        '
        Me.Panel_vysledkyhorni.Controls.Add(Me.Button_prepocitat)
        Me.Panel_vysledkyhorni.Controls.Add(Me.lbl_zakladnivysledkypokolech)
        Me.Panel_vysledkyhorni.Controls.Add(Me.zakladnivysledkypokolech)
        Me.Panel_vysledkyhorni.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_vysledkyhorni.Location = New System.Drawing.Point(3, 3)
        Me.Panel_vysledkyhorni.Name = "Panel_vysledkyhorni"
        Me.Panel_vysledkyhorni.Size = New System.Drawing.Size(986, 40)
        Me.Panel_vysledkyhorni.TabIndex = 0
        '
        'Button_prepocitat
        '
        Me.Button_prepocitat.Location = New System.Drawing.Point(10, 8)
        Me.Button_prepocitat.Name = "Button_prepocitat"
        Me.Button_prepocitat.Size = New System.Drawing.Size(150, 28)
        Me.Button_prepocitat.TabIndex = 0
        Me.Button_prepocitat.Text = "Přepočítat výsledky"
        Me.Button_prepocitat.UseVisualStyleBackColor = True
        '
        'lbl_zakladnivysledkypokolech
        '
        Me.lbl_zakladnivysledkypokolech.AutoSize = True
        Me.lbl_zakladnivysledkypokolech.Location = New System.Drawing.Point(180, 15)
        Me.lbl_zakladnivysledkypokolech.Name = "lbl_zakladnivysledkypokolech"
        Me.lbl_zakladnivysledkypokolech.Size = New System.Drawing.Size(140, 13)
        Me.lbl_zakladnivysledkypokolech.TabIndex = 1
        Me.lbl_zakladnivysledkypokolech.Text = "Základní výsledky po kole:"
        '
        'zakladnivysledkypokolech
        '
        Me.zakladnivysledkypokolech.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.zakladnivysledkypokolech.FormattingEnabled = True
        Me.zakladnivysledkypokolech.Location = New System.Drawing.Point(330, 11)
        Me.zakladnivysledkypokolech.Name = "zakladnivysledkypokolech"
        Me.zakladnivysledkypokolech.Size = New System.Drawing.Size(120, 21)
        Me.zakladnivysledkypokolech.TabIndex = 2
        '
        'TabControl_vysledky
        '
        Me.TabControl_vysledky.Controls.Add(Me.TabPage_zakladni)
        Me.TabControl_vysledky.Controls.Add(Me.TabPage_celkove)
        Me.TabControl_vysledky.Controls.Add(Me.TabPage_vekove)
        Me.TabControl_vysledky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_vysledky.Location = New System.Drawing.Point(3, 43)
        Me.TabControl_vysledky.Name = "TabControl_vysledky"
        Me.TabControl_vysledky.SelectedIndex = 0
        Me.TabControl_vysledky.Size = New System.Drawing.Size(986, 508)
        Me.TabControl_vysledky.TabIndex = 1
        '
        'TabPage_zakladni
        '
        Me.TabPage_zakladni.Controls.Add(Me.Panel_zakladni)
        Me.TabPage_zakladni.Controls.Add(Me.infooporadi)
        Me.TabPage_zakladni.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_zakladni.Name = "TabPage_zakladni"
        Me.TabPage_zakladni.Size = New System.Drawing.Size(978, 483)
        Me.TabPage_zakladni.TabIndex = 0
        Me.TabPage_zakladni.Text = "Základní kola"
        Me.TabPage_zakladni.UseVisualStyleBackColor = True
        '
        'Panel_zakladni
        '
        Me.Panel_zakladni.AutoScroll = True
        Me.Panel_zakladni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_zakladni.Location = New System.Drawing.Point(0, 0)
        Me.Panel_zakladni.Name = "Panel_zakladni"
        Me.Panel_zakladni.Size = New System.Drawing.Size(978, 423)
        Me.Panel_zakladni.TabIndex = 0
        '
        'infooporadi
        '
        Me.infooporadi.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.infooporadi.Location = New System.Drawing.Point(0, 423)
        Me.infooporadi.Name = "infooporadi"
        Me.infooporadi.Size = New System.Drawing.Size(978, 60)
        Me.infooporadi.TabIndex = 1
        '
        'TabPage_celkove
        '
        Me.TabPage_celkove.Controls.Add(Me.Panel_celkove)
        Me.TabPage_celkove.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_celkove.Name = "TabPage_celkove"
        Me.TabPage_celkove.Size = New System.Drawing.Size(978, 483)
        Me.TabPage_celkove.TabIndex = 1
        Me.TabPage_celkove.Text = "Celkové výsledky a finále"
        Me.TabPage_celkove.UseVisualStyleBackColor = True
        '
        'Panel_celkove
        '
        Me.Panel_celkove.AutoScroll = True
        Me.Panel_celkove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_celkove.Location = New System.Drawing.Point(0, 0)
        Me.Panel_celkove.Name = "Panel_celkove"
        Me.Panel_celkove.Size = New System.Drawing.Size(978, 483)
        Me.Panel_celkove.TabIndex = 0
        '
        'TabPage_vekove
        '
        Me.TabPage_vekove.Controls.Add(Me.Panel13)
        Me.TabPage_vekove.Controls.Add(Me.Panel_vekovehorni)
        Me.TabPage_vekove.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_vekove.Name = "TabPage_vekove"
        Me.TabPage_vekove.Size = New System.Drawing.Size(978, 483)
        Me.TabPage_vekove.TabIndex = 2
        Me.TabPage_vekove.Text = "Věkové kategorie"
        Me.TabPage_vekove.UseVisualStyleBackColor = True
        '
        'Panel_vekovehorni
        '
        Me.Panel_vekovehorni.Controls.Add(Me.ComboBox_vekovakategorie)
        Me.Panel_vekovehorni.Controls.Add(Me.lbl_selectedagecat)
        Me.Panel_vekovehorni.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_vekovehorni.Location = New System.Drawing.Point(0, 0)
        Me.Panel_vekovehorni.Name = "Panel_vekovehorni"
        Me.Panel_vekovehorni.Size = New System.Drawing.Size(978, 36)
        Me.Panel_vekovehorni.TabIndex = 0
        '
        'ComboBox_vekovakategorie
        '
        Me.ComboBox_vekovakategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_vekovakategorie.FormattingEnabled = True
        Me.ComboBox_vekovakategorie.Items.AddRange(New Object() {"senioři", "junioři", "žáci"})
        Me.ComboBox_vekovakategorie.Location = New System.Drawing.Point(8, 8)
        Me.ComboBox_vekovakategorie.Name = "ComboBox_vekovakategorie"
        Me.ComboBox_vekovakategorie.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_vekovakategorie.TabIndex = 0
        Me.ComboBox_vekovakategorie.SelectedIndex = 0
        '
        'lbl_selectedagecat
        '
        Me.lbl_selectedagecat.AutoSize = True
        Me.lbl_selectedagecat.Location = New System.Drawing.Point(170, 12)
        Me.lbl_selectedagecat.Name = "lbl_selectedagecat"
        Me.lbl_selectedagecat.Size = New System.Drawing.Size(0, 13)
        Me.lbl_selectedagecat.TabIndex = 1
        '
        'Panel13
        '
        Me.Panel13.AutoScroll = True
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 36)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(978, 447)
        Me.Panel13.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TabControl_vysledky)
        Me.TabPage4.Controls.Add(Me.Panel_vysledkyhorni)
        Me.Panel_vysledkyhorni.ResumeLayout(False)
        Me.Panel_vysledkyhorni.PerformLayout()
        Me.TabControl_vysledky.ResumeLayout(False)
        Me.TabPage_zakladni.ResumeLayout(False)
        Me.TabPage_celkove.ResumeLayout(False)
        Me.Panel_vekovehorni.ResumeLayout(False)
        Me.Panel_vekovehorni.PerformLayout()
        Me.TabPage_vekove.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()

    End Sub
    Friend WithEvents Panel_vysledkyhorni As System.Windows.Forms.Panel
    Friend WithEvents Button_prepocitat As System.Windows.Forms.Button
    Friend WithEvents lbl_zakladnivysledkypokolech As System.Windows.Forms.Label
    Friend WithEvents zakladnivysledkypokolech As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl_vysledky As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_zakladni As System.Windows.Forms.TabPage
    Friend WithEvents Panel_zakladni As System.Windows.Forms.Panel
    Friend WithEvents infooporadi As System.Windows.Forms.Label
    Friend WithEvents TabPage_celkove As System.Windows.Forms.TabPage
    Friend WithEvents Panel_celkove As System.Windows.Forms.Panel
    Friend WithEvents TabPage_vekove As System.Windows.Forms.TabPage
    Friend WithEvents Panel_vekovehorni As System.Windows.Forms.Panel
    Friend WithEvents ComboBox_vekovakategorie As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_selectedagecat As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
End Class
