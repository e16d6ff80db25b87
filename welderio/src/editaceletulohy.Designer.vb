<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editaceletulohy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(editaceletulohy))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(725, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 41)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "Uložit a zavřít"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(28, 171)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(117, 20)
        Me.TextBox8.TabIndex = 28
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(28, 150)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(117, 20)
        Me.TextBox7.TabIndex = 27
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(28, 129)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(117, 20)
        Me.TextBox6.TabIndex = 26
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(28, 108)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(117, 20)
        Me.TextBox5.TabIndex = 25
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(28, 87)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(117, 20)
        Me.TextBox4.TabIndex = 24
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(28, 66)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(117, 20)
        Me.TextBox3.TabIndex = 23
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(28, 45)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(117, 20)
        Me.TextBox2.TabIndex = 22
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(28, 24)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(117, 20)
        Me.TextBox1.TabIndex = 21
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(28, 192)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(117, 20)
        Me.TextBox9.TabIndex = 31
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(28, 213)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(117, 20)
        Me.TextBox10.TabIndex = 30
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox1.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox1.TabIndex = 32
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(176, 193)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(117, 20)
        Me.TextBox11.TabIndex = 42
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(176, 214)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(117, 20)
        Me.TextBox12.TabIndex = 41
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(176, 172)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(117, 20)
        Me.TextBox13.TabIndex = 40
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(176, 151)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(117, 20)
        Me.TextBox14.TabIndex = 39
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(176, 130)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(117, 20)
        Me.TextBox15.TabIndex = 38
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(176, 109)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(117, 20)
        Me.TextBox16.TabIndex = 37
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(176, 88)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(117, 20)
        Me.TextBox17.TabIndex = 36
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(176, 67)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(117, 20)
        Me.TextBox18.TabIndex = 35
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(176, 46)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(117, 20)
        Me.TextBox19.TabIndex = 34
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(176, 25)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(117, 20)
        Me.TextBox20.TabIndex = 33
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox2.Location = New System.Drawing.Point(311, 46)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox2.TabIndex = 43
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox3.Location = New System.Drawing.Point(311, 67)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox3.TabIndex = 44
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox4.Location = New System.Drawing.Point(311, 88)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox4.TabIndex = 45
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox5.Location = New System.Drawing.Point(311, 109)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox5.TabIndex = 46
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox6.Location = New System.Drawing.Point(311, 130)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox6.TabIndex = 47
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox7.Location = New System.Drawing.Point(311, 151)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox7.TabIndex = 48
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox8.Location = New System.Drawing.Point(311, 172)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox8.TabIndex = 49
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox9.Location = New System.Drawing.Point(311, 193)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox9.TabIndex = 50
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"Task A (neomezeny pocet pokusu / 10min / 5max / Last count)", "Task B1 (neomezeny pocet pokusu / 10min / 4max / Last 2count)", "Task B2 (neomezeny pocet pokusu / 7min / 3max / Last 2count)", "Task C (All up, last down, 3 max / 3 to 5 flights per round)", "Task D (Increasing time by 15 seconds)", "Task E (Poker /10min/ variable target time)", "Task F (6flights in 10min / 3 min max / 3 longest count):", "Task G (10min/ 2max/ Five longest flights)", "Task H (10min / One, two, three and four minute flights, any order)", "Task I (10min / 200sec max / best3 count)", "Task J (10min / 3min max / last3count)", "Task J (custom - all count)", "", "", ""})
        Me.ComboBox10.Location = New System.Drawing.Point(311, 214)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(372, 21)
        Me.ComboBox10.TabIndex = 51
        '
        'editaceletulohy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 259)
        Me.Controls.Add(Me.ComboBox10)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "editaceletulohy"
        Me.Text = "editaceletulohy"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
End Class
