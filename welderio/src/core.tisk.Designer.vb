Partial Class core

    ''' <summary>
    ''' The print column docked on the right of TabPage4: one button per result sheet, the round and group
    ''' selectors of the group sheets, and the buttons that open the sheets once written.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentTisk()
        Me.GroupBox_tisk = New System.Windows.Forms.GroupBox()
        Me.btn_tisk_zakladni = New System.Windows.Forms.Button()
        Me.btn_tisk_kompletni = New System.Windows.Forms.Button()
        Me.btn_tisk_kompletni_hlavicka = New System.Windows.Forms.Button()
        Me.btn_tisk_vekova = New System.Windows.Forms.Button()
        Me.btn_tisk_smcr = New System.Windows.Forms.Button()
        Me.btn_tisk_smcr_kategorie = New System.Windows.Forms.Button()
        Me.btn_tisk_smcr_celkove = New System.Windows.Forms.Button()
        Me.lbl_tisk_kolo = New System.Windows.Forms.Label()
        Me.tisk_kolo = New System.Windows.Forms.ComboBox()
        Me.lbl_tisk_skupina = New System.Windows.Forms.Label()
        Me.tisk_skupina = New System.Windows.Forms.ComboBox()
        Me.btn_tisk_skupiny = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.GroupBox_tisk.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_tisk_zakladni
        '
        Me.btn_tisk_zakladni.Location = New System.Drawing.Point(6, 18)
        Me.btn_tisk_zakladni.Name = "btn_tisk_zakladni"
        Me.btn_tisk_zakladni.Size = New System.Drawing.Size(144, 28)
        Me.btn_tisk_zakladni.TabIndex = 0
        Me.btn_tisk_zakladni.Text = "Základní výsledky"
        Me.btn_tisk_zakladni.UseVisualStyleBackColor = True
        '
        'btn_tisk_kompletni
        '
        Me.btn_tisk_kompletni.Location = New System.Drawing.Point(6, 50)
        Me.btn_tisk_kompletni.Name = "btn_tisk_kompletni"
        Me.btn_tisk_kompletni.Size = New System.Drawing.Size(144, 28)
        Me.btn_tisk_kompletni.TabIndex = 1
        Me.btn_tisk_kompletni.Text = "Kompletní výsledky"
        Me.btn_tisk_kompletni.UseVisualStyleBackColor = True
        '
        'btn_tisk_kompletni_hlavicka
        '
        Me.btn_tisk_kompletni_hlavicka.Location = New System.Drawing.Point(6, 82)
        Me.btn_tisk_kompletni_hlavicka.Name = "btn_tisk_kompletni_hlavicka"
        Me.btn_tisk_kompletni_hlavicka.Size = New System.Drawing.Size(144, 28)
        Me.btn_tisk_kompletni_hlavicka.TabIndex = 2
        Me.btn_tisk_kompletni_hlavicka.Text = "Kompletní s hlavičkou"
        Me.btn_tisk_kompletni_hlavicka.UseVisualStyleBackColor = True
        '
        'btn_tisk_vekova
        '
        Me.btn_tisk_vekova.Location = New System.Drawing.Point(6, 114)
        Me.btn_tisk_vekova.Name = "btn_tisk_vekova"
        Me.btn_tisk_vekova.Size = New System.Drawing.Size(144, 28)
        Me.btn_tisk_vekova.TabIndex = 3
        Me.btn_tisk_vekova.Text = "Vybraná věková kat."
        Me.btn_tisk_vekova.UseVisualStyleBackColor = True
        '
        'btn_tisk_smcr
        '
        Me.btn_tisk_smcr.Location = New System.Drawing.Point(6, 146)
        Me.btn_tisk_smcr.Name = "btn_tisk_smcr"
        Me.btn_tisk_smcr.Size = New System.Drawing.Size(144, 28)
        Me.btn_tisk_smcr.TabIndex = 4
        Me.btn_tisk_smcr.Text = "Výsledky SMČR"
        Me.btn_tisk_smcr.UseVisualStyleBackColor = True
        '
        'btn_tisk_smcr_kategorie
        '
        Me.btn_tisk_smcr_kategorie.Location = New System.Drawing.Point(6, 178)
        Me.btn_tisk_smcr_kategorie.Name = "btn_tisk_smcr_kategorie"
        Me.btn_tisk_smcr_kategorie.Size = New System.Drawing.Size(144, 28)
        Me.btn_tisk_smcr_kategorie.TabIndex = 5
        Me.btn_tisk_smcr_kategorie.Text = "SMČR dle kategorií"
        Me.btn_tisk_smcr_kategorie.UseVisualStyleBackColor = True
        '
        'btn_tisk_smcr_celkove
        '
        Me.btn_tisk_smcr_celkove.Location = New System.Drawing.Point(6, 210)
        Me.btn_tisk_smcr_celkove.Name = "btn_tisk_smcr_celkove"
        Me.btn_tisk_smcr_celkove.Size = New System.Drawing.Size(144, 28)
        Me.btn_tisk_smcr_celkove.TabIndex = 6
        Me.btn_tisk_smcr_celkove.Text = "SMČR celkově"
        Me.btn_tisk_smcr_celkove.UseVisualStyleBackColor = True
        '
        'lbl_tisk_kolo
        '
        Me.lbl_tisk_kolo.AutoSize = True
        Me.lbl_tisk_kolo.Location = New System.Drawing.Point(6, 255)
        Me.lbl_tisk_kolo.Name = "lbl_tisk_kolo"
        Me.lbl_tisk_kolo.Text = "Kolo:"
        '
        'tisk_kolo
        '
        Me.tisk_kolo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tisk_kolo.Location = New System.Drawing.Point(70, 252)
        Me.tisk_kolo.Name = "tisk_kolo"
        Me.tisk_kolo.Size = New System.Drawing.Size(80, 21)
        Me.tisk_kolo.TabIndex = 7
        '
        'lbl_tisk_skupina
        '
        Me.lbl_tisk_skupina.AutoSize = True
        Me.lbl_tisk_skupina.Location = New System.Drawing.Point(6, 282)
        Me.lbl_tisk_skupina.Name = "lbl_tisk_skupina"
        Me.lbl_tisk_skupina.Text = "Skupina:"
        '
        'tisk_skupina
        '
        Me.tisk_skupina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tisk_skupina.Location = New System.Drawing.Point(70, 279)
        Me.tisk_skupina.Name = "tisk_skupina"
        Me.tisk_skupina.Size = New System.Drawing.Size(80, 21)
        Me.tisk_skupina.TabIndex = 8
        '
        'btn_tisk_skupiny
        '
        Me.btn_tisk_skupiny.Location = New System.Drawing.Point(6, 306)
        Me.btn_tisk_skupiny.Name = "btn_tisk_skupiny"
        Me.btn_tisk_skupiny.Size = New System.Drawing.Size(144, 28)
        Me.btn_tisk_skupiny.TabIndex = 9
        Me.btn_tisk_skupiny.Text = "Výsledky skupin"
        Me.btn_tisk_skupiny.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Enabled = False
        Me.Button45.Location = New System.Drawing.Point(6, 354)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(144, 40)
        Me.Button45.TabIndex = 10
        Me.Button45.Text = "Otevřít kompletní výsledky"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button51
        '
        Me.Button51.Enabled = False
        Me.Button51.Location = New System.Drawing.Point(6, 398)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(144, 40)
        Me.Button51.TabIndex = 11
        Me.Button51.Text = "Otevřít výsledky SMČR"
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button77
        '
        Me.Button77.Enabled = False
        Me.Button77.Location = New System.Drawing.Point(6, 442)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(144, 40)
        Me.Button77.TabIndex = 12
        Me.Button77.Text = "Otevřít SMČR dle kategorií"
        Me.Button77.UseVisualStyleBackColor = True
        '
        'GroupBox_tisk
        '
        Me.GroupBox_tisk.Controls.Add(Me.btn_tisk_zakladni)
        Me.GroupBox_tisk.Controls.Add(Me.btn_tisk_kompletni)
        Me.GroupBox_tisk.Controls.Add(Me.btn_tisk_kompletni_hlavicka)
        Me.GroupBox_tisk.Controls.Add(Me.btn_tisk_vekova)
        Me.GroupBox_tisk.Controls.Add(Me.btn_tisk_smcr)
        Me.GroupBox_tisk.Controls.Add(Me.btn_tisk_smcr_kategorie)
        Me.GroupBox_tisk.Controls.Add(Me.btn_tisk_smcr_celkove)
        Me.GroupBox_tisk.Controls.Add(Me.lbl_tisk_kolo)
        Me.GroupBox_tisk.Controls.Add(Me.tisk_kolo)
        Me.GroupBox_tisk.Controls.Add(Me.lbl_tisk_skupina)
        Me.GroupBox_tisk.Controls.Add(Me.tisk_skupina)
        Me.GroupBox_tisk.Controls.Add(Me.btn_tisk_skupiny)
        Me.GroupBox_tisk.Controls.Add(Me.Button45)
        Me.GroupBox_tisk.Controls.Add(Me.Button51)
        Me.GroupBox_tisk.Controls.Add(Me.Button77)
        Me.GroupBox_tisk.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox_tisk.Name = "GroupBox_tisk"
        Me.GroupBox_tisk.Size = New System.Drawing.Size(160, 548)
        Me.GroupBox_tisk.TabStop = False
        Me.GroupBox_tisk.Text = "Tisk výsledků"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox_tisk)
        Me.GroupBox_tisk.ResumeLayout(False)
        Me.GroupBox_tisk.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GroupBox_tisk As System.Windows.Forms.GroupBox
    Friend WithEvents btn_tisk_zakladni As System.Windows.Forms.Button
    Friend WithEvents btn_tisk_kompletni As System.Windows.Forms.Button
    Friend WithEvents btn_tisk_kompletni_hlavicka As System.Windows.Forms.Button
    Friend WithEvents btn_tisk_vekova As System.Windows.Forms.Button
    Friend WithEvents btn_tisk_smcr As System.Windows.Forms.Button
    Friend WithEvents btn_tisk_smcr_kategorie As System.Windows.Forms.Button
    Friend WithEvents btn_tisk_smcr_celkove As System.Windows.Forms.Button
    Friend WithEvents lbl_tisk_kolo As System.Windows.Forms.Label
    Friend WithEvents tisk_kolo As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_tisk_skupina As System.Windows.Forms.Label
    Friend WithEvents tisk_skupina As System.Windows.Forms.ComboBox
    Friend WithEvents btn_tisk_skupiny As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button77 As System.Windows.Forms.Button
End Class
