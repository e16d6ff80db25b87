Partial Class core

    'The clock part of the contest window, on TabPage5 "Čas". Called from Sub New after InitializeComponent.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentHodiny()
        If Me.components Is Nothing Then Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox_hodinyzakl = New System.Windows.Forms.GroupBox()
        Me.Label979 = New System.Windows.Forms.Label()
        Me.pracovni_start_z = New System.Windows.Forms.Button()
        Me.pracovni_stop_z = New System.Windows.Forms.Button()
        Me.pripravny_start_z = New System.Windows.Forms.Button()
        Me.pripravny_stop_z = New System.Windows.Forms.Button()
        Me.GroupBox_hodinyfin = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pracovni_start_f = New System.Windows.Forms.Button()
        Me.pracovni_stop_f = New System.Windows.Forms.Button()
        Me.pripravny_start_f = New System.Windows.Forms.Button()
        Me.pripravny_stop_f = New System.Windows.Forms.Button()
        Me.Button_nastavenicasu = New System.Windows.Forms.Button()
        Me.Button_velkehodiny = New System.Windows.Forms.Button()
        Me.GroupBox_hodinyzakl.SuspendLayout()
        Me.GroupBox_hodinyfin.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'Timer2
        '
        Me.Timer2.Interval = 200
        '
        'GroupBox_hodinyzakl
        '
        Me.GroupBox_hodinyzakl.Controls.Add(Me.Label979)
        Me.GroupBox_hodinyzakl.Controls.Add(Me.pracovni_start_z)
        Me.GroupBox_hodinyzakl.Controls.Add(Me.pracovni_stop_z)
        Me.GroupBox_hodinyzakl.Controls.Add(Me.pripravny_start_z)
        Me.GroupBox_hodinyzakl.Controls.Add(Me.pripravny_stop_z)
        Me.GroupBox_hodinyzakl.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox_hodinyzakl.Name = "GroupBox_hodinyzakl"
        Me.GroupBox_hodinyzakl.Size = New System.Drawing.Size(330, 220)
        Me.GroupBox_hodinyzakl.TabIndex = 0
        Me.GroupBox_hodinyzakl.TabStop = False
        Me.GroupBox_hodinyzakl.Text = "Základní kola"
        '
        'Label979
        '
        Me.Label979.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Label979.Location = New System.Drawing.Point(10, 20)
        Me.Label979.Name = "Label979"
        Me.Label979.Size = New System.Drawing.Size(310, 100)
        Me.Label979.TabIndex = 0
        Me.Label979.Text = "00:00"
        Me.Label979.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pracovni_start_z
        '
        Me.pracovni_start_z.Location = New System.Drawing.Point(10, 135)
        Me.pracovni_start_z.Name = "pracovni_start_z"
        Me.pracovni_start_z.Size = New System.Drawing.Size(150, 28)
        Me.pracovni_start_z.TabIndex = 1
        Me.pracovni_start_z.Text = "Start pracovního času"
        Me.pracovni_start_z.UseVisualStyleBackColor = True
        '
        'pracovni_stop_z
        '
        Me.pracovni_stop_z.Location = New System.Drawing.Point(170, 135)
        Me.pracovni_stop_z.Name = "pracovni_stop_z"
        Me.pracovni_stop_z.Size = New System.Drawing.Size(150, 28)
        Me.pracovni_stop_z.TabIndex = 2
        Me.pracovni_stop_z.Text = "Stop pracovního času"
        Me.pracovni_stop_z.UseVisualStyleBackColor = True
        '
        'pripravny_start_z
        '
        Me.pripravny_start_z.Location = New System.Drawing.Point(10, 175)
        Me.pripravny_start_z.Name = "pripravny_start_z"
        Me.pripravny_start_z.Size = New System.Drawing.Size(150, 28)
        Me.pripravny_start_z.TabIndex = 3
        Me.pripravny_start_z.Text = "Start přípravného času"
        Me.pripravny_start_z.UseVisualStyleBackColor = True
        '
        'pripravny_stop_z
        '
        Me.pripravny_stop_z.Location = New System.Drawing.Point(170, 175)
        Me.pripravny_stop_z.Name = "pripravny_stop_z"
        Me.pripravny_stop_z.Size = New System.Drawing.Size(150, 28)
        Me.pripravny_stop_z.TabIndex = 4
        Me.pripravny_stop_z.Text = "Stop přípravného času"
        Me.pripravny_stop_z.UseVisualStyleBackColor = True
        '
        'GroupBox_hodinyfin
        '
        Me.GroupBox_hodinyfin.Controls.Add(Me.Label17)
        Me.GroupBox_hodinyfin.Controls.Add(Me.pracovni_start_f)
        Me.GroupBox_hodinyfin.Controls.Add(Me.pracovni_stop_f)
        Me.GroupBox_hodinyfin.Controls.Add(Me.pripravny_start_f)
        Me.GroupBox_hodinyfin.Controls.Add(Me.pripravny_stop_f)
        Me.GroupBox_hodinyfin.Location = New System.Drawing.Point(350, 10)
        Me.GroupBox_hodinyfin.Name = "GroupBox_hodinyfin"
        Me.GroupBox_hodinyfin.Size = New System.Drawing.Size(330, 220)
        Me.GroupBox_hodinyfin.TabIndex = 1
        Me.GroupBox_hodinyfin.TabStop = False
        Me.GroupBox_hodinyfin.Text = "Finále"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(10, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(310, 100)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "00:00"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pracovni_start_f
        '
        Me.pracovni_start_f.Location = New System.Drawing.Point(10, 135)
        Me.pracovni_start_f.Name = "pracovni_start_f"
        Me.pracovni_start_f.Size = New System.Drawing.Size(150, 28)
        Me.pracovni_start_f.TabIndex = 1
        Me.pracovni_start_f.Text = "Start pracovního času"
        Me.pracovni_start_f.UseVisualStyleBackColor = True
        '
        'pracovni_stop_f
        '
        Me.pracovni_stop_f.Location = New System.Drawing.Point(170, 135)
        Me.pracovni_stop_f.Name = "pracovni_stop_f"
        Me.pracovni_stop_f.Size = New System.Drawing.Size(150, 28)
        Me.pracovni_stop_f.TabIndex = 2
        Me.pracovni_stop_f.Text = "Stop pracovního času"
        Me.pracovni_stop_f.UseVisualStyleBackColor = True
        '
        'pripravny_start_f
        '
        Me.pripravny_start_f.Location = New System.Drawing.Point(10, 175)
        Me.pripravny_start_f.Name = "pripravny_start_f"
        Me.pripravny_start_f.Size = New System.Drawing.Size(150, 28)
        Me.pripravny_start_f.TabIndex = 3
        Me.pripravny_start_f.Text = "Start přípravného času"
        Me.pripravny_start_f.UseVisualStyleBackColor = True
        '
        'pripravny_stop_f
        '
        Me.pripravny_stop_f.Location = New System.Drawing.Point(170, 175)
        Me.pripravny_stop_f.Name = "pripravny_stop_f"
        Me.pripravny_stop_f.Size = New System.Drawing.Size(150, 28)
        Me.pripravny_stop_f.TabIndex = 4
        Me.pripravny_stop_f.Text = "Stop přípravného času"
        Me.pripravny_stop_f.UseVisualStyleBackColor = True
        '
        'Button_nastavenicasu
        '
        Me.Button_nastavenicasu.Location = New System.Drawing.Point(10, 245)
        Me.Button_nastavenicasu.Name = "Button_nastavenicasu"
        Me.Button_nastavenicasu.Size = New System.Drawing.Size(150, 28)
        Me.Button_nastavenicasu.TabIndex = 2
        Me.Button_nastavenicasu.Text = "Nastavení časomíry"
        Me.Button_nastavenicasu.UseVisualStyleBackColor = True
        '
        'Button_velkehodiny
        '
        Me.Button_velkehodiny.Location = New System.Drawing.Point(170, 245)
        Me.Button_velkehodiny.Name = "Button_velkehodiny"
        Me.Button_velkehodiny.Size = New System.Drawing.Size(150, 28)
        Me.Button_velkehodiny.TabIndex = 3
        Me.Button_velkehodiny.Text = "Velké hodiny"
        Me.Button_velkehodiny.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox_hodinyzakl)
        Me.TabPage5.Controls.Add(Me.GroupBox_hodinyfin)
        Me.TabPage5.Controls.Add(Me.Button_nastavenicasu)
        Me.TabPage5.Controls.Add(Me.Button_velkehodiny)
        Me.GroupBox_hodinyzakl.ResumeLayout(False)
        Me.GroupBox_hodinyfin.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox_hodinyzakl As System.Windows.Forms.GroupBox
    Friend WithEvents Label979 As System.Windows.Forms.Label
    Friend WithEvents pracovni_start_z As System.Windows.Forms.Button
    Friend WithEvents pracovni_stop_z As System.Windows.Forms.Button
    Friend WithEvents pripravny_start_z As System.Windows.Forms.Button
    Friend WithEvents pripravny_stop_z As System.Windows.Forms.Button
    Friend WithEvents GroupBox_hodinyfin As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents pracovni_start_f As System.Windows.Forms.Button
    Friend WithEvents pracovni_stop_f As System.Windows.Forms.Button
    Friend WithEvents pripravny_start_f As System.Windows.Forms.Button
    Friend WithEvents pripravny_stop_f As System.Windows.Forms.Button
    Friend WithEvents Button_nastavenicasu As System.Windows.Forms.Button
    Friend WithEvents Button_velkehodiny As System.Windows.Forms.Button
End Class
