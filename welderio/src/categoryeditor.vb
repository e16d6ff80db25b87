' A Windows Forms window class whose part here declares only its controls and one private string;
' the designer-generated attribute marks it as maintained by the Windows Forms Designer. Each
' control is Friend and WithEvents, so other code in the same assembly can reach it, and methods
' of this class can bind to its events with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class categoryeditor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each numbered group pairs an A and a B radio button with a check box and a text box, and
    ''' each group differs only by its trailing digit.
    ''' </summary>
    Friend WithEvents combatuseB4 As System.Windows.Forms.RadioButton
    Friend WithEvents combatuseA4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents kombatuse3 As System.Windows.Forms.CheckBox
    Friend WithEvents combatpoints3 As System.Windows.Forms.TextBox
    Friend WithEvents combatuseB3 As System.Windows.Forms.RadioButton
    Friend WithEvents combatuseA3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents kombatuse2 As System.Windows.Forms.CheckBox
    Friend WithEvents combatpoints2 As System.Windows.Forms.TextBox
    Friend WithEvents combatuseB2 As System.Windows.Forms.RadioButton
    Friend WithEvents combatuseA2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The eighteen combo boxes are separate fields rather than an array, so code that handles all
    ''' of them must name each one.
    ''' </summary>
    Friend WithEvents combatpen18 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen17 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen16 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen15 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen14 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen13 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen12 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen11 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen10 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen9 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen8 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen7 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen6 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen5 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen4 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen3 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen2 As System.Windows.Forms.ComboBox
    Friend WithEvents combatpen1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents useF3K As System.Windows.Forms.CheckBox
    Friend WithEvents faif5jzero As System.Windows.Forms.CheckBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    ''' <summary>
    ''' Unlike the controls, this field is private and raises no events, and it has no initializer,
    ''' so it holds Nothing until it is assigned.
    ''' </summary>
    Private bonuspoints As String
End Class
