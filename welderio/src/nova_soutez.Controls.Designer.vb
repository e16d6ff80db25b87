Partial Class nova_soutez
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1_databaze As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TextBox1_database_ID As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2_database_kategorie As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1_database_baterie As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1_database_rozpeti As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1_database_vaha As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1_database_motor As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1_database_model As System.Windows.Forms.TextBox
    Protected Friend WithEvents ComboBox1__database_modul As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1_database_licence As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1_database_klub As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1_database_jmeno As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_Seznam_zavodniku As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents txtidentifikator As System.Windows.Forms.TextBox
    Friend WithEvents txtpopis As System.Windows.Forms.TextBox
    Protected Friend WithEvents ComboBox_database_kanal As System.Windows.Forms.ComboBox
    Protected Friend WithEvents ComboBox_database_kanal2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Protected Friend WithEvents ComboBox_database_kanal_ps2 As System.Windows.Forms.ComboBox
    Protected Friend WithEvents ComboBox_database_kanal_ps1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents volbakategorie As System.Windows.Forms.ComboBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1_database_email As System.Windows.Forms.TextBox
    Friend WithEvents vyberstatu As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Protected Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents TextBox1_database_stat As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents webadress As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
End Class
